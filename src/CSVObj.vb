Public Class CSVObj

    ' Form1 handles MoveUpClick with MoveUp, MoveDownClick with MoveDown and DeleteClick with
    ' DeleteRecord. Each is raised with this item as sender, since the handlers read its Name.
    Public Event MoveUpClick(ByVal sender As Object, ByVal e As System.EventArgs)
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

    Private Sub btnMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveUp.Click
        RaiseEvent MoveUpClick(Me, e)
    End Sub

    Private Sub btnMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveDown.Click
        RaiseEvent MoveDownClick(Me, e)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        RaiseEvent DeleteClick(Me, e)
    End Sub

End Class
