' Holds the state of a Windows Forms window. It declares one text box and two labels WithEvents,
' plus a large set of private Decimal fields arranged as base values with matching Min and Max
' counterparts. Every base name, from pol and ft88 through pj14, g0, gg7, perc and fmzr, has a Min
' field and a Max field with the same stem. Code that handles one of a value's bounds can
' therefore find the other by name. The class inherits System.Windows.Forms.Form, and the
' DesignerGenerated attribute marks it for the Windows Forms designer.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so methods can attach to its events with Handles clauses. Assigning a
    ''' different TextBox instance to the field moves those handlers to the new control and detaches
    ''' them from the old one.
    ''' </summary>
    Friend WithEvents Txt_Cmin As TextBox
    ''' <summary>
    ''' Both labels are WithEvents like the text box, so assigning a new Label to either field also
    ''' rebinds its Handles clauses.
    ''' </summary>
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label

    ''' <summary>
    ''' Dim at class level makes these fields Private to the form. As Decimal they hold 0 until
    ''' assigned, so a read before any assignment gives zero rather than an error. The nine per
    ''' fields use the suffixes c, mg, si, cr, ni, mo, cu, v and zr, the same set found in the fm
    ''' group and in both groups' Min and Max copies.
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

    ''' <summary>
    ''' Uses the same nine suffixes in the same order as the per group, so the two groups line up
    ''' suffix by suffix.
    ''' </summary>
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
    ''' Four single values come first. The ft series follows, with ft88 and ft00 before ft1 to ft14,
    ''' for sixteen ft fields in all. The pj, g and gg series that follow each run from 0 to 14,
    ''' fifteen fields apiece.
    ''' </summary>
    Dim pol As Decimal
    Dim mm As Decimal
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
    ''' Min counterparts of the base fields, declared in the same order as the base groups. Adding a
    ''' base field without a matching Min and Max entry would break the stem-based pairing.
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

    ''' <summary>
    ''' Min copies of the per group, with the same nine suffixes.
    ''' </summary>
    Dim percMin As Decimal
    Dim permgMin As Decimal
    Dim persiMin As Decimal
    Dim percrMin As Decimal
    Dim perniMin As Decimal
    Dim permoMin As Decimal
    Dim percuMin As Decimal
    Dim pervMin As Decimal
    Dim perzrMin As Decimal

    ''' <summary>
    ''' Min copies of the fm group, in the same suffix order.
    ''' </summary>
    Dim fmcMin As Decimal
    Dim fmmgMin As Decimal
    Dim fmsiMin As Decimal
    Dim fmcrMin As Decimal
    Dim fmniMin As Decimal
    Dim fmmoMin As Decimal
    Dim fmcuMin As Decimal
    Dim fmvMin As Decimal
    Dim fmzrMin As Decimal

    ''' <summary>
    ''' Max counterparts, mirroring the Min block group for group. Decimal keeps base-10 fractions
    ''' exact, so a bound of 0.1 plus 0.2 equals exactly 0.3, where Double would not.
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

    ''' <summary>
    ''' Max copies of the per group, completing its base, Min and Max triple for each of the nine
    ''' suffixes.
    ''' </summary>
    Dim percMax As Decimal
    Dim permgMax As Decimal
    Dim persiMax As Decimal
    Dim percrMax As Decimal
    Dim perniMax As Decimal
    Dim permoMax As Decimal
    Dim percuMax As Decimal
    Dim pervMax As Decimal
    Dim perzrMax As Decimal

    ''' <summary>
    ''' Max copies of the fm group, the last of the three blocks for that group.
    ''' </summary>
    Dim fmcMax As Decimal
    Dim fmmgMax As Decimal
    Dim fmsiMax As Decimal
    Dim fmcrMax As Decimal
    Dim fmniMax As Decimal
    Dim fmmoMax As Decimal
    Dim fmcuMax As Decimal
    Dim fmvMax As Decimal
    Dim fmzrMax As Decimal

End Class
