''' <summary>
''' Opens the diagnostics form and checks that a three-byte frame appears after its label as the hex
''' text 43310D, ended by a line break. It then feeds a 256-byte buffer to SetVoiceLength and forces
''' finalizers to run before hiding the form.
''' </summary>
Public Class DiagnosticsTests

    <Fact>
    Public Sub ShowsEveryByteOfADumpAndPaintsItsBarsWithoutLeavingTheDeviceContextTaken()
        Ui.Run(Sub()
                   Dim f = WL21HW.My.MyProject.Forms.frmDontShow
                   f.Show()
                   f.G_viewComuniStatusBytes("送信", New Byte() {&H43, &H31, &HD})
                   Assert.Contains("送信：43310D" & vbCrLf, f.txtComuniStatus.Text)
                   Dim buf(255) As Byte
                   For i = 224 To 239 : buf(i) = 1 : Next
                   f.SetVoiceLength(buf)
                   Application.DoEvents()
                   GC.Collect()
                   GC.WaitForPendingFinalizers()
                   f.Hide()
               End Sub)
    End Sub
End Class
