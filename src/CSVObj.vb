Public Class CSVObj

    ' Form1 handles ReloadClick with MoveUp, MoveDownClick with MoveDown and DeleteClick with
    ' DeleteRecord. Each is raised with this item as sender, since the handlers read its Name.
    Public Event ReloadClick(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event MoveDownClick(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event DeleteClick(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New(ByVal fileName As String)
        InitializeComponent()
        FilePath = fileName
    End Sub

    ' MoveUp and MoveDown swap FilePath between neighbours, so the label follows it.
    Public Property FilePath() As String
        Get
            Return lblFile.Text
        End Get
        Set(ByVal value As String)
            lblFile.Text = value
        End Set
    End Property

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        RaiseEvent ReloadClick(Me, e)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        RaiseEvent MoveDownClick(Me, e)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        RaiseEvent DeleteClick(Me, e)
    End Sub

End Class
