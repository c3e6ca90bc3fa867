''' <summary>
''' Accepts a frame name typed into tbFrameName and closes with DialogResult.OK only when the name
''' is non-empty and no other frame in MainForm.FrameInfos already uses it. Otherwise it shows a
''' warning in two languages and stays open. Cancel closes with DialogResult.Cancel.
''' </summary>
Public Class AddFrameDialog

    ''' <summary>
    ''' Index in FrameInfos of the frame being edited, which the caller sets before showing the
    ''' dialog. A value matching no frame, such as -1, makes every existing name a clash.
    ''' </summary>
    Public CurrentIndex As Integer

    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click

        If tbFrameName.Text.Length = 0 Then
            Dim messages_py(1) As String
            messages_py(0) = "フレーム名を入力してください"
            messages_py(1) = "Please enter the frame name."
            MsgBoxMultiLanguage(messages_py, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' Nothing means no frames exist yet, so any non-empty name is accepted.
        If Not IsNothing(BasStart_Main.MainForm.FrameInfos) Then
            For IndexOfFrame As Integer = 0 To BasStart_Main.MainForm.FrameInfos.Count - 1
                ' Skips the frame being edited, so a frame keeps its own name.
                If IndexOfFrame <> Me.CurrentIndex AndAlso tbFrameName.Text = BasStart_Main.MainForm.FrameInfos(IndexOfFrame).name Then
                    Dim messages_py(1) As String
                    messages_py(0) = "指定されたフレーム名は登録済みです。別のフレーム名を入力してください"
                    messages_py(1) = "This frame name is already in use. Please choose another one."
                    MsgBoxMultiLanguage(messages_py, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
            Next
        End If

        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
