''' <summary>
''' The first button passes a fixed web address to Process.Start for the system to open, and the
''' second button closes this dialog.
''' </summary>
Public Class About_Task_Manager_X10

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Process.Start("www.northwindtools.example")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
