Imports System.Threading

''' <summary>
''' Runs test code on one thread with a message loop, as the program's forms need, and answers
''' the modal dialogs and message boxes that the code under test opens.
''' </summary>
Friend Module UI
    Private invoker As Control
    Private ReadOnly startLock As New Object

    Public Sub Run(ByVal action As Action)
        SyncLock startLock
            If invoker Is Nothing Then
                Dim ready As New ManualResetEvent(False)
                Dim t As New Thread(Sub()
                                        invoker = New Control()
                                        invoker.CreateControl()
                                        ready.Set()
                                        Application.Run()
                                    End Sub)
                t.IsBackground = True
                t.SetApartmentState(ApartmentState.STA)
                t.Start()
                ready.WaitOne()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        invoker.Invoke(New MethodInvoker(Sub()
                                             Try
                                                 action()
                                             Catch ex As Exception
                                                 failure = ex
                                             End Try
                                         End Sub))
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Calls answer with the next form that opens (a dialog or a message box) once it is shown.
    ''' </summary>
    Public Sub WhenShown(ByVal answer As Action(Of Form))
        Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If Not before.Contains(f) AndAlso f.Visible Then
                                           timer.Stop()
                                           answer(f)
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>The text of a message box (Mono keeps it in the form's msgbox_text).</summary>
    Public Function MessageText(ByVal box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
    End Function

    Public Sub ClickButton(ByVal owner As Control, ByVal text As String)
        For Each c As Control In owner.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = text Then
                CType(c, Button).PerformClick()
                Exit Sub
            End If
            If c.HasChildren Then ClickButton(c, text)
        Next
    End Sub

    ''' <summary>Types the file name into Mono's file dialog and clicks its Open or Save button.</summary>
    Public Sub PickFile(ByVal dialog As FileDialog, ByVal fileName As String)
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = fileName
        CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
    End Sub

    ''' <summary>Answers the next message box with the button named, and returns its text.</summary>
    Public Function AnswerMessage(ByVal button As String) As Func(Of String)
        Dim seen As String = Nothing
        WhenShown(Sub(box)
                      seen = MessageText(box)
                      ClickButton(box, button)
                  End Sub)
        Return Function() seen
    End Function
End Module
