''' <summary>
''' Starts its timer on load, and each tick adds 2 to the progress bar. Once the value equals 100,
''' it shows Form1 and closes this splash.
''' </summary>
Public Class Loading_Page

    Private Sub Loading_Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Call ProgressBar1.Increment(2)
        If ProgressBar1.Value = 100 Then
            Call Form1.Show()
            Call Me.Close()

        End If
    End Sub
End Class
