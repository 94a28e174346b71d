''' <summary>
''' Scrolls TextBox1 upward one pixel per timer tick until its top passes -320, after which ticks
''' leave it in place. The first tick comes after 10 seconds and then switches the interval to 150
''' ms. A click on the form or the text box pauses or resumes the scroll, and Button1 closes the
''' window.
''' </summary>
Public Class Über

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Über_Load(sender As Object, e As EventArgs) Handles Me.Load
        Timer1.Interval = 10000
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If TextBox1.Location.Y >= -320 Then
            TextBox1.Location = New Point(0, TextBox1.Location.Y - 1)
            If Timer1.Interval = 10000 Then Timer1.Interval = 150
        End If

    End Sub

    Private Sub Über_Click(sender As Object, e As EventArgs) Handles Me.Click
        If Timer1.Enabled = True Then
            Timer1.Stop()
        Else
            Timer1.Start()
        End If
    End Sub

    Private Sub TextBox1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick
        If Timer1.Enabled = True Then
            Timer1.Stop()
        Else
            Timer1.Start()
        End If
    End Sub
End Class
