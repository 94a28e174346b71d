''' <summary>
''' Starts the program through My.MyProject.Application.Run and checks its windows from an
''' Application.Idle handler, once the message loop has nothing left to do. The handler runs the
''' check on the main window, keeps any exception, then closes the window so Run can return. The
''' exception is rethrown afterwards with its original stack. The tests cover a start with no
''' lfa.ini, a start that restores rows, modes and place, and the button layout before and after a
''' restored place.
''' </summary>
Public Class StartTests
    Inherits ProgramTest

    ''' <summary>Runs the program's start and checks its windows once they are up, then closes them.</summary>
    Private Shared Sub RunStart(check As Action(Of logFileAnalyzer.logFileAnalyzer))
        Dim failure As Exception = Nothing
        Dim look As EventHandler = Nothing
        look = Sub(s, e)
                   ' The handler removes itself first, so the check runs only once even though
                   ' Idle fires again.
                   RemoveHandler Application.Idle, look
                   Dim main = logFileAnalyzer.My.MyProject.Forms.logFileAnalyzer
                   Try
                       check(main)
                   Catch ex As Exception
                       failure = ex
                   End Try
                   main.Close()
               End Sub
        AddHandler Application.Idle, look
        logFileAnalyzer.My.MyProject.Application.Run(New String() {})
        ' ExceptionDispatchInfo rethrows the failure on the test's thread with its original stack.
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    <Fact>
    Public Sub StartWithoutIniShowsBothWindows()
        RunStart(Sub(main)
                     Assert.Equal("logFileAnalyzer v2.3.0", main.Text)
                     Assert.True(main.Visible And Filter.Visible)
                 End Sub)
    End Sub

    <Fact>
    Public Sub StartRestoresRowsModesAndPlaceFromLfaIni()
        WriteIni("Pfad:" & vbTab & "/var/log/app.log", "Koordinaten:" & vbTab & "100" & vbTab & "50" & vbTab & "500" & vbTab & "620",
                 "Filter1:" & vbTab & "ERROR" & vbTab & "True", "Filter2:" & vbTab & "WARN" & vbTab & "False", "Filter3:" & vbTab & "INFO" & vbTab & "True",
                 "Suchmodus:" & vbTab & "False" & vbTab & "True", "Filter Modus:" & vbTab & "False" & vbTab & "True")
        RunStart(Sub(main)
                     Assert.Equal({"ERROR", "WARN", "INFO"}, {Filter.TextBox1.Text, Filter.TextBox2.Text, Filter.TextBox3.Text})
                     Assert.Equal({True, False, True}, {Filter.CheckBox1.Checked, Filter.CheckBox2.Checked, Filter.CheckBox3.Checked})
                     Assert.Equal({True, True, False}, {Filter.TextBox2.Visible, Filter.TextBox3.Visible, Filter.TextBox4.Visible})
                     Assert.Equal(3, logFileAnalyzer.Module1.Gzeilen_anz)
                     Assert.True(Filter.RadioButton2.Checked And Filter.RadioButton4.Checked)
                     Assert.Equal(New Rectangle(100, 50, 500, 620), main.Bounds)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ButtonsLieInsideTheWindowAboveTheStatusBar()
        Dim place As String = Nothing
        Dim inside = Sub(main As logFileAnalyzer.logFileAnalyzer)
                         ' The bottom 22 pixels are left out of the area, for the status bar.
                         Dim area = New Rectangle(0, 0, main.ClientSize.Width, main.ClientSize.Height - 22)
                         For Each b In {main.Button2, main.Button4, main.Button5, main.Button3, main.Button1}
                             Assert.True(area.Contains(b.Bounds), b.Text & " at " & b.Bounds.ToString())
                         Next
                         place = String.Join(vbTab, main.Left, main.Top, main.Width, main.Height)
                     End Sub
        RunStart(inside)
        ' The second run starts from the place the first run measured, so the layout is checked
        ' again after it is restored.
        WriteIni("Koordinaten:" & vbTab & place)
        RunStart(inside)
    End Sub
End Class
