''' <summary>
''' Main window that shows the MASTER_BANNER resource as its background from construction onward.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.BackgroundImage = My.Resources.MASTER_BANNER
    End Sub
End Class
