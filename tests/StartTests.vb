Imports System.Reflection

''' <summary>Jobs 1 to 5: the start screen and what its buttons and menu items open.</summary>
Public Class StartTests
    Implements IDisposable

    ''' <summary>
    ''' This is the Form1 that the application object's startup creates.
    ''' </summary>
    Private ReadOnly main As Form1

    ''' <summary>
    ''' Reflection calls the non-public OnCreateMainForm on a new MyApplication and then reads its
    ''' MainForm, so the tests start from the form the program's startup creates, without
    ''' Application.Run. Assert.IsType fails unless that form is a Form1.
    ''' </summary>
    Public Sub New()
        ' The start: the program's application object creates its main form.
        Dim app As New Temperabilidade_Jominy.My.MyApplication()
        Dim start As Type = app.GetType()
        start.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        main = Assert.IsType(Of Form1)(start.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app))
        main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub StartOpensForm1WithItsMenuPicturesAndTexts()
        ' MainForm must be the Forms.Form1 default instance, so clicks made through Forms reach
        ' this window.
        Assert.Same(Forms.Form1, main)
        Assert.True(main.Visible)
        Assert.Equal({"Cálculos", "Sobre"}, main.MenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(item) item.Text))
        Assert.NotNull(main.PictureBox1.Image)
        Assert.NotNull(main.PictureBox2.Image)
        Assert.NotNull(main.BackgroundImage)
        Assert.NotNull(main.Icon)
        Assert.Contains("Manutenção Industrial", main.Label4.Text)
    End Sub

    <Fact>
    Public Sub SemBoroButtonAndMenuOpenForm4()
        Click(main.btt_semboro)
        Assert.True(Forms.Form4.Visible)
        ' Form4 is closed in between, so the menu item has to open it again.
        Forms.Form4.Close()
        Click(main.AçosSemTeorDeBoroToolStripMenuItem)
        Assert.True(Forms.Form4.Visible)
    End Sub

    <Fact>
    Public Sub AoBoroButtonAndMenuOpenForm6()
        Click(main.btt_aoboro)
        Assert.True(Forms.Form6.Visible)
        Forms.Form6.Close()
        Click(main.AçosAoBoroToolStripMenuItem)
        Assert.True(Forms.Form6.Visible)
    End Sub

    <Fact>
    Public Sub MenuOProgramaOpensForm3()
        Click(main.ToolStripMenuItem1)
        Assert.True(Forms.Form3.Visible)
        ' Form3's label must cite ASTM A255-10.
        Assert.Contains("ASTM A255-10", Forms.Form3.Label2.Text)
    End Sub

    <Fact>
    Public Sub MenuDesenvolvedoresOpensForm2()
        Click(main.DesenvolvedoresToolStripMenuItem)
        Assert.True(Forms.Form2.Visible)
        Assert.Contains("Manutenção Industrial", Forms.Form2.Label2.Text)
    End Sub
End Class
