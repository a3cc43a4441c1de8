Imports System.Reflection

''' <summary>
''' Shows Form1 as the program does and answers every dialog it opens (message boxes and the key
''' prompt), since those are modal and would wait for a user.
''' </summary>
Module FormDriver

    Public Dialogs As Integer
    ' Dialogs that offer Cancel, such as "Do you wish to go to its location?".
    Public Questions As Integer
    Private answer As DialogResult
    Private keyText As String
    Private answered As New List(Of Form)

    Function ShowForm(Optional ByVal dialogAnswer As DialogResult = DialogResult.Cancel, Optional ByVal key As String = "") As CSVSaM.Form1
        Dialogs = 0
        Questions = 0
        answer = dialogAnswer
        keyText = key
        Dim f As New CSVSaM.Form1
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, AddressOf AnswerDialogs
        AddHandler f.Disposed, Sub() t.Dispose()
        t.Start()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList
            If TypeOf dialog Is CSVSaM.Form1 OrElse answered.Contains(dialog) Then Continue For
            answered.Add(dialog)
            Dialogs += 1
            If dialog.Controls.OfType(Of Button).Any(Function(b) b.Text = "Cancel") Then Questions += 1
            For Each box As TextBox In dialog.Controls.OfType(Of TextBox)()
                box.Text = keyText
            Next
            dialog.DialogResult = answer
        Next
    End Sub

    Sub WaitUntil(ByVal done As Func(Of Boolean))
        Dim timeout As Date = Now.AddSeconds(20)
        While Not done() AndAlso Now < timeout
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(done(), "timed out")
    End Sub

    Sub CallPrivate(ByVal f As CSVSaM.Form1, ByVal name As String, ByVal ParamArray args() As Object)
        GetType(CSVSaM.Form1).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, args)
    End Sub

    Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Return folder
    End Function

End Module
