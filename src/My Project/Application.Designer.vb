Namespace My
''' <summary>
''' Starts the program on the main window and ends it when that window closes.
''' </summary>
Partial Friend Class MyApplication
    Public Sub New()
        Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
    End Sub

    Protected Overrides Sub OnCreateMainForm()
        Me.MainForm = Global.StarGet.Forms.MainDocumentForm
    End Sub
End Class
End Namespace
