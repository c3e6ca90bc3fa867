Partial Public Class FrmErrorSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the controls from the module's current values when the form loads.
    ''' </summary>
    Private Sub FrmErrorSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitGUI()
    End Sub

End Class
