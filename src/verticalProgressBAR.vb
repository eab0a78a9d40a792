''' <summary>
''' ProgressBar whose native control is created with style bit 4 added to the base class's window
''' styles.
''' </summary>
Public Class verticalProgressBAR
    Inherits ProgressBar

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.Style = (cp.Style Or 4)
            Return cp
        End Get
    End Property
End Class
