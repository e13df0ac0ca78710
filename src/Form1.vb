' Shows running processes by name in ListBox1 and ends every process whose name matches the
' selected entry. GetProcesses rebuilds the list on load, on the refresh button and after a kill
' pass. KillProcess takes a fresh snapshot instead of reusing the listed one, so all instances
' sharing that name are targeted, not only one.
Imports System.Diagnostics

Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call GetProcesses()

    End Sub

    Sub GetProcesses()
        ListBox1.Items.Clear()
        ' Names can repeat because each process instance adds its own entry. For example, three
        ' running copies of one program give three identical lines.
        Dim AllProcesses() As Process = System.Diagnostics.Process.GetProcesses
        Dim P As Process
        For Each P In AllProcesses
            Try
                ListBox1.Items.Add(P.ProcessName)
            Catch ex As InvalidOperationException
                ' The process ended after the list was taken.
            End Try
        Next
    End Sub
    Sub KillProcess()
        ' An empty selection leaves SelectedItem as Nothing, which compares equal to an empty
        ' string here.
        If ListBox1.SelectedItem = "" Then
            MsgBox("There Is No Item Selected Please Try Again")
        Else
            ' A process that can't be ended is reported with the reason and the rest are still tried; one that
            ' ended after the list was taken is passed over. The list is then refreshed.
            Try
                Dim AllProcesses() As Process = System.Diagnostics.Process.GetProcesses
                Dim P As Process
                Dim i As Integer
                Dim Failures As String = ""
                For i = 0 To AllProcesses.Length - 1
                    P = AllProcesses(i)
                    Try
                        If P.ProcessName = ListBox1.SelectedItem Then
                            P.Kill()
                        End If
                    Catch ex As InvalidOperationException
                    Catch ex As Exception
                        ' Each failure's message goes on its own line beneath the word "Failed".
                        Failures &= vbNewLine & ex.Message
                    End Try
                Next
                ' "Process Killed" also appears when no running process had the selected name,
                ' since Failures then stays empty.
                If Failures = "" Then MsgBox("Process Killed") Else MsgBox("Failed" & Failures)
                Call GetProcesses()
            Catch ex As Exception
                MsgBox("Failed")
            End Try
        End If


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call GetProcesses()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call KillProcess()
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, skipping the forms' closing events.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        End
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' This uses the dialog's default instance, so repeated clicks reuse one window while it
        ' stays open.
        Call About_Task_Manager_X10.Show()
    End Sub
End Class
