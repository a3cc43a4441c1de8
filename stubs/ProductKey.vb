' Stand-in for the JacksonSoft_TC licence library, which stands for a licence server: it refuses
' every serial key. The program reads IsActive = True as the restricted Lite edition, so IsActive
' stays True whatever key, setting or date is given.
Namespace Global.JacksonSoft_TC

    Public Class ProductKey

        Public ReadOnly Property IsActive() As Boolean
            Get
                Return True
            End Get
        End Property

        Public Sub SetSerialKey(ByVal serialKey As String)
        End Sub

        Public Sub Activate(ByVal activate As Boolean)
        End Sub

        Public Sub EnterSerialKey()
            Dim serialKey As String = InputBox("Enter your serial key:", "CSV Mania - Pro Version")
            If serialKey.Length > 0 Then
                MsgBox("The serial key """ & serialKey & """ was refused.", MsgBoxStyle.Exclamation)
            End If
        End Sub

    End Class

End Namespace
