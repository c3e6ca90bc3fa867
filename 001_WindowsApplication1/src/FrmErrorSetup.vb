Partial Public Class FrmErrorSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This sub has no Handles clause, so it runs on Load only when a handler is attached with
    ''' AddHandler.
    ''' </summary>
    Private Sub FrmErrorSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InitGUI()
    End Sub

End Class
