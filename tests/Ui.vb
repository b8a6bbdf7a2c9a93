Imports System.Reflection
Imports System.Windows.Forms.DataVisualization.Charting

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's screens as a user does: through its default instances, with clicks and
''' keys, answering the modal dialogs that a click opens from a timer that ticks inside their
''' modal loop (Mono's MessageBox and FileDialog forms).
''' </summary>
Friend Module Ui

    ''' <summary>The program's default form instances (Form1.Show() and the like).</summary>
    ReadOnly Property Forms As Temperabilidade_Jominy.My.MyProject.MyForms
        Get
            Return Temperabilidade_Jominy.My.MyProject.Forms
        End Get
    End Property

    Sub CloseAll()
        For Each window As Form In Application.OpenForms.Cast(Of Form)().ToList()
            window.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Clicks and returns the texts of the message boxes it showed. A save dialog is answered
    ''' with savePath, or cancelled when there is none.
    ''' </summary>
    Function Click(item As Object, Optional savePath As String = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub() Answer(messages, savePath)
            timer.Start()
            item.PerformClick()
        End Using
        Return messages
    End Function

    Private Sub Answer(messages As List(Of String), savePath As String)
        For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Select Case dialog.GetType().Name
                Case "MessageBoxForm"
                    messages.Add(Field(dialog, "msgbox_text"))
                    dialog.Close()
                Case "DialogForm"
                    Dim fileDialog As Object = Field(dialog, "owner")
                    If savePath Is Nothing Then
                        Field(fileDialog, "cancelButton").PerformClick()
                    Else
                        Field(fileDialog, "fileNameComboBox").Text = savePath
                        Field(fileDialog, "openSaveButton").PerformClick()
                    End If
            End Select
        Next
    End Sub

    Private Function Field(target As Object, name As String) As Object
        Dim holder As Type = target.GetType()
        While holder.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance) Is Nothing
            holder = holder.BaseType
        End While
        Return holder.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    ''' <summary>Types one key into the box: True when its KeyPress handler refuses it.</summary>
    Function Refuses(box As TextBox, key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {e})
        Return e.Handled
    End Function

    Sub Type(boxes As TextBox(), texts As String())
        For i As Integer = 0 To boxes.Length - 1
            boxes(i).Text = texts(i)
        Next
    End Sub

    Function Texts(boxes As TextBox()) As String()
        Return boxes.Select(Function(box) box.Text).ToArray()
    End Function

    Function Values(curve As Series) As Double()
        Return curve.Points.Select(Function(p) p.YValues(0)).ToArray()
    End Function

    Function Numbers(boxes As TextBox()) As Double()
        Return boxes.Select(Function(box) CDbl(box.Text)).ToArray()
    End Function

    ''' <summary>The text of a written PDF, read with pdftotext.</summary>
    Function PdfText(path As String) As String
        Using reader As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & path & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8})
            Return reader.StandardOutput.ReadToEnd()
        End Using
    End Function

    Function NewPdfPath() As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".pdf")
    End Function
End Module
