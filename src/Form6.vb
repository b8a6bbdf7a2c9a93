' Declares the fields of a Windows Forms form: labels and text boxes held as Friend WithEvents
' fields, then a long block of Decimal fields. The Decimal fields form a base group and two
' matching groups whose names end in Min and Max, and each group repeats numbered runs such as ft1
' to ft14, pj0 to pj14, g0 to g14 and gg0 to gg14. All are instance fields, so every method of the
' form shares their values for as long as the form object lives, and each Decimal holds zero until
' something assigns it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    'required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly. WithEvents lets
    ''' handlers declared with Handles bind to them automatically, and assigning a new control to
    ''' one of these fields moves those handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    ''' <summary>
    ''' A TextBox holds only a String, so filling a Decimal from one of these boxes needs a parse.
    ''' Decimal.TryParse returns False and yields zero for an empty box. It reads the decimal
    ''' separator from the current culture, so "1,5" and "1.5" can parse differently on different
    ''' machines.
    ''' </summary>
    Friend WithEvents Txt_NiMin As TextBox
    Friend WithEvents Txt_MgMin As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Txt_SiMin As TextBox
    Friend WithEvents Txt_Cmin As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    ''' <summary>
    ''' VB identifiers ignore case, so Txt_Fant written anywhere in the class names this same field,
    ''' and declaring another field that differs only in case would not compile.
    ''' </summary>
    Friend WithEvents txt_fant As TextBox

    ''' <summary>
    ''' A class-level Dim is Private in VB, so these fields are visible only inside Form6. A
    ''' calculation that reads one before it is assigned gets 0D silently, not an error.
    ''' </summary>
    Dim perc As Decimal
    Dim permg As Decimal
    Dim persi As Decimal
    Dim percr As Decimal
    Dim perni As Decimal
    Dim permo As Decimal
    Dim percu As Decimal
    Dim perv As Decimal

    Dim perzr As Decimal
    Dim fmc As Decimal
    Dim fmmg As Decimal
    Dim fmsi As Decimal
    Dim fmcr As Decimal
    Dim fmni As Decimal
    Dim fmmo As Decimal
    Dim fmcu As Decimal

    Dim fmv As Decimal
    Dim fmzr As Decimal
    ''' <summary>
    ''' FT and the ft-numbered fields differ only by their digits, because VB ignores case; a plain
    ''' ft field could not sit beside FT.
    ''' </summary>
    Dim FB As Decimal
    Dim DIbmm As Decimal
    Dim DIbpol As Decimal
    Dim FT As Decimal
    Dim pol As Decimal
    Dim mm As Decimal

    ''' <summary>
    ''' Decimal arithmetic works in base ten, so 0.1D + 0.2D equals 0.3D exactly. Equality tests on
    ''' these values therefore behave as written, where Double would leave a small remainder.
    ''' </summary>
    Dim inicial As Decimal
    Dim mart As Decimal
    Dim ft88 As Decimal
    Dim ft00 As Decimal
    Dim ft1 As Decimal
    Dim ft2 As Decimal
    Dim ft3 As Decimal
    Dim ft4 As Decimal
    Dim ft5 As Decimal
    Dim ft6 As Decimal
    Dim ft7 As Decimal
    Dim ft8 As Decimal
    Dim ft9 As Decimal
    Dim ft10 As Decimal
    Dim ft11 As Decimal
    Dim ft12 As Decimal
    Dim ft13 As Decimal
    Dim ft14 As Decimal
    Dim pj0 As Decimal
    Dim pj1 As Decimal
    Dim pj2 As Decimal
    Dim pj3 As Decimal
    Dim pj4 As Decimal
    Dim pj5 As Decimal
    Dim pj6 As Decimal
    Dim pj7 As Decimal
    Dim pj8 As Decimal
    Dim pj9 As Decimal
    Dim pj10 As Decimal
    Dim pj11 As Decimal
    Dim pj12 As Decimal
    Dim pj13 As Decimal
    Dim pj14 As Decimal
    Dim g0 As Decimal
    Dim g1 As Decimal
    Dim g2 As Decimal
    Dim g3 As Decimal
    Dim g4 As Decimal
    Dim g5 As Decimal
    Dim g6 As Decimal
    Dim g7 As Decimal
    Dim g8 As Decimal
    Dim g9 As Decimal
    Dim g10 As Decimal
    Dim g11 As Decimal
    Dim g12 As Decimal
    Dim g13 As Decimal
    Dim g14 As Decimal
    Dim gg0 As Decimal
    Dim gg1 As Decimal
    Dim gg2 As Decimal
    Dim gg3 As Decimal
    Dim gg4 As Decimal
    Dim gg5 As Decimal
    Dim gg6 As Decimal
    Dim gg7 As Decimal
    Dim gg8 As Decimal
    Dim gg9 As Decimal
    Dim gg10 As Decimal
    Dim gg11 As Decimal
    Dim gg12 As Decimal
    Dim gg13 As Decimal
    Dim gg14 As Decimal

    ''' <summary>
    ''' Each Min field copies a base name with Min appended (pol becomes polMin, ft1 becomes
    ''' ft1Min). A new base field keeps this one-to-one pattern only if its Min and Max partners are
    ''' added as well.
    ''' </summary>
    Dim polMin As Decimal
    Dim mmMin As Decimal
    Dim inicialMin As Decimal
    Dim martMin As Decimal
    Dim ft88Min As Decimal
    Dim ft00Min As Decimal
    Dim ft1Min As Decimal
    Dim ft2Min As Decimal
    Dim ft3Min As Decimal
    Dim ft4Min As Decimal
    Dim ft5Min As Decimal
    Dim ft6Min As Decimal
    Dim ft7Min As Decimal
    Dim ft8Min As Decimal
    Dim ft9Min As Decimal
    Dim ft10Min As Decimal
    Dim ft11Min As Decimal
    Dim ft12Min As Decimal
    Dim ft13Min As Decimal
    Dim ft14Min As Decimal
    Dim pj0Min As Decimal
    Dim pj1Min As Decimal
    Dim pj2Min As Decimal
    Dim pj3Min As Decimal
    Dim pj4Min As Decimal
    Dim pj5Min As Decimal
    Dim pj6Min As Decimal
    Dim pj7Min As Decimal
    Dim pj8Min As Decimal
    Dim pj9Min As Decimal
    Dim pj10Min As Decimal
    Dim pj11Min As Decimal
    Dim pj12Min As Decimal
    Dim pj13Min As Decimal
    Dim pj14Min As Decimal
    Dim g0Min As Decimal
    Dim g1Min As Decimal
    Dim g2Min As Decimal
    Dim g3Min As Decimal
    Dim g4Min As Decimal
    Dim g5Min As Decimal
    Dim g6Min As Decimal
    Dim g7Min As Decimal
    Dim g8Min As Decimal
    Dim g9Min As Decimal
    Dim g10Min As Decimal
    Dim g11Min As Decimal
    Dim g12Min As Decimal
    Dim g13Min As Decimal
    Dim g14Min As Decimal
    Dim gg0Min As Decimal
    Dim gg1Min As Decimal
    Dim gg2Min As Decimal
    Dim gg3Min As Decimal
    Dim gg4Min As Decimal
    Dim gg5Min As Decimal
    Dim gg6Min As Decimal
    Dim gg7Min As Decimal
    Dim gg8Min As Decimal
    Dim gg9Min As Decimal
    Dim gg10Min As Decimal
    Dim gg11Min As Decimal
    Dim gg12Min As Decimal
    Dim gg13Min As Decimal
    Dim gg14Min As Decimal

    Dim percMin As Decimal
    Dim permgMin As Decimal
    Dim persiMin As Decimal
    Dim percrMin As Decimal
    Dim perniMin As Decimal
    Dim permoMin As Decimal
    Dim percuMin As Decimal
    Dim pervMin As Decimal
    Dim perzrMin As Decimal
    Dim fmcMin As Decimal
    Dim fmmgMin As Decimal
    Dim fmsiMin As Decimal
    Dim fmcrMin As Decimal
    Dim fmniMin As Decimal
    Dim fmmoMin As Decimal
    Dim fmcuMin As Decimal
    Dim fmvMin As Decimal
    Dim fmzrMin As Decimal
    Dim FBMin As Decimal
    Dim DIbmmMin As Decimal
    Dim DIbpolMin As Decimal
    Dim FTMin As Decimal

    ''' <summary>
    ''' Decimal arithmetic that goes past Decimal.MaxValue (about 7.9E28) throws OverflowException;
    ''' it does not wrap around as integer types can.
    ''' </summary>
    Dim polMax As Decimal
    Dim mmMax As Decimal
    Dim inicialMax As Decimal
    Dim martMax As Decimal
    Dim ft88Max As Decimal
    Dim ft00Max As Decimal
    Dim ft1Max As Decimal
    Dim ft2Max As Decimal
    Dim ft3Max As Decimal
    Dim ft4Max As Decimal
    Dim ft5Max As Decimal
    Dim ft6Max As Decimal
    Dim ft7Max As Decimal
    Dim ft8Max As Decimal
    Dim ft9Max As Decimal
    Dim ft10Max As Decimal
    Dim ft11Max As Decimal
    Dim ft12Max As Decimal
    Dim ft13Max As Decimal
    Dim ft14Max As Decimal
    Dim pj0Max As Decimal
    Dim pj1Max As Decimal
    Dim pj2Max As Decimal
    Dim pj3Max As Decimal
    Dim pj4Max As Decimal
    Dim pj5Max As Decimal
    Dim pj6Max As Decimal
    Dim pj7Max As Decimal
    Dim pj8Max As Decimal
    Dim pj9Max As Decimal
    Dim pj10Max As Decimal
    Dim pj11Max As Decimal
    Dim pj12Max As Decimal
    Dim pj13Max As Decimal
    Dim pj14Max As Decimal
    Dim g0Max As Decimal
    Dim g1Max As Decimal
    Dim g2Max As Decimal
    Dim g3Max As Decimal
    Dim g4Max As Decimal
    Dim g5Max As Decimal
    Dim g6Max As Decimal
    Dim g7Max As Decimal
    Dim g8Max As Decimal
    Dim g9Max As Decimal
    Dim g10Max As Decimal
    Dim g11Max As Decimal
    Dim g12Max As Decimal
    Dim g13Max As Decimal
    Dim g14Max As Decimal
    Dim gg0Max As Decimal
    Dim gg1Max As Decimal
    Dim gg2Max As Decimal
    Dim gg3Max As Decimal
    Dim gg4Max As Decimal
    Dim gg5Max As Decimal
    Dim gg6Max As Decimal
    Dim gg7Max As Decimal
    Dim gg8Max As Decimal
    Dim gg9Max As Decimal
    Dim gg10Max As Decimal
    Dim gg11Max As Decimal
    Dim gg12Max As Decimal
    Dim gg13Max As Decimal
    Dim gg14Max As Decimal

    Dim percMax As Decimal
    Dim permgMax As Decimal
    Dim persiMax As Decimal
    Dim percrMax As Decimal
    Dim perniMax As Decimal
    Dim permoMax As Decimal
    Dim percuMax As Decimal
    Dim pervMax As Decimal
    Dim perzrMax As Decimal
    Dim fmcMax As Decimal
    Dim fmmgMax As Decimal
    Dim fmsiMax As Decimal
    Dim fmcrMax As Decimal
    Dim fmniMax As Decimal
    Dim fmmoMax As Decimal
    Dim fmcuMax As Decimal
    Dim fmvMax As Decimal
    Dim fmzrMax As Decimal
    Dim FBMax As Decimal
    Dim DIbmmMax As Decimal
    Dim DIbpolMax As Decimal
    ''' <summary>
    ''' Decimal division by zero throws DivideByZeroException. A Max or Min field left at its
    ''' default of 0 and then used as a divisor stops the calculation with that exception.
    ''' </summary>
    Dim FTMax As Decimal

End Class
