Partial Class Form1
    Inherits System.Windows.Forms.Form

    Public Delegate Sub SetTextCallback([text] As String)
    Public Delegate Sub SetRemote([item] As String)

End Class
