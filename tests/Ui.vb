Imports System.Threading

''' <summary>
''' Runs test code on one UI thread with a message loop, as the program runs, and answers the
''' dialogs that a job opens: message boxes are recorded and closed with the chosen result, and the
''' transfer form is stepped through with its 次へ button.
''' </summary>
Friend Module Ui

    Private host As Control
    Private ReadOnly ready As New ManualResetEvent(False)
    Private ReadOnly lock As New Object

    ''' <summary>Texts of the message boxes closed while answering.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The button a message box is answered with.</summary>
    Public MessageAnswer As DialogResult = DialogResult.OK
    ''' <summary>Run once on the next other modal dialog that opens, after this tick returns.</summary>
    Public DialogAnswer As Action(Of Form)

    Public Sub Run(ByVal action As Action)
        SyncLock lock
            If host Is Nothing Then
                Dim t As New Thread(Sub()
                                        host = New Control()
                                        host.CreateControl()
                                        ready.Set()
                                        Application.Run()
                                    End Sub)
                t.SetApartmentState(ApartmentState.STA)
                t.IsBackground = True
                t.Start()
                ready.WaitOne()
                Run(AddressOf StartProgram)
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        host.Invoke(Sub()
                        Dim answering As New System.Windows.Forms.Timer With {.Interval = 100}
                        AddHandler answering.Tick, AddressOf AnswerDialogs
                        answering.Start()
                        Try
                            action()
                        Catch ex As Exception
                            failure = ex
                        Finally
                            answering.Dispose()
                        End Try
                    End Sub)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>What Main does before it shows the main form.</summary>
    Private Sub StartProgram()
        udtWL21HWOldCfg.Initialize()
        udtWL21HWNowCfg.Initialize()
        udtWL21HWBackCfg.Initialize()
        ClearSysLogFile()
        ReadTransCodes()
        useComNo = -1
        G_intEditWlType = 5
        MainForm.Show()
    End Sub

    Public ReadOnly Property MainForm As frmWL21HW
        Get
            Return WL21HW.My.MyProject.Forms.frmWL21HW
        End Get
    End Property

    ''' <summary>A click on the control, as the user gives it.</summary>
    Public Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Starts the form over with new settings, without the question about saving.</summary>
    Public Sub NewSettings()
        WL21HWCfgCopy(udtWL21HWNowCfg, udtWL21HWOldCfg)
        MainForm.mnuNewConfigFile.PerformClick()
        Messages.Clear()
        MessageAnswer = DialogResult.OK
    End Sub

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)) & " " & MessageBoxText(f))
                f.DialogResult = MessageAnswer
            ElseIf TypeOf f Is frmSendData21w AndAlso f.Visible AndAlso DirectCast(f, frmSendData21w).cmdNext.Enabled Then
                ' Clicked after this tick returns, so that the dialogs it opens are answered too.
                Dim nextButton As Button = DirectCast(f, frmSendData21w).cmdNext
                nextButton.Enabled = False
                f.BeginInvoke(Sub()
                                  nextButton.Enabled = True
                                  nextButton.PerformClick()
                              End Sub)
            ElseIf f.Modal AndAlso f.Visible AndAlso DialogAnswer IsNot Nothing Then
                Dim answer = DialogAnswer
                DialogAnswer = Nothing
                f.BeginInvoke(Sub() answer(f))
            End If
        Next
    End Sub

    Private Function MessageBoxText(ByVal f As Form) As String
        Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(field Is Nothing, "", CStr(field.GetValue(f)))
    End Function
End Module
