Imports System.IO
Imports System.Reflection

''' <summary>
''' Each test begins with an empty work folder and no settings folder, because ProgramTest's
''' constructor deletes both.
''' </summary>
Public Class MainWindowTests
    Inherits ProgramTest

    ''' <summary>Runs click and answers the file dialog it opens, with the given name or the one the
    ''' dialog offers; tells whether a dialog opened.</summary>
    Private Shared Function Answered(click As Action, Optional name As String = Nothing) As Boolean
        ' The timer starts before the click, since a file dialog runs its own modal loop and only
        ' a tick inside that loop can press its accept button. Using stops the timer afterwards,
        ' so a click that opens no dialog returns False and cannot answer a later dialog.
        Using answer As New DialogAnswer(name)
            click()
            Return answer.Answered
        End Using
    End Function

    ''' <summary>Clicks Datei laden and answers its dialog.</summary>
    Private Shared Function LoadFile(main As logFileAnalyzer.logFileAnalyzer, Optional name As String = Nothing) As Boolean
        ' Button3 loads a file; with no name given, the name the dialog offers is accepted.
        Return Answered(AddressOf main.Button3.PerformClick, name)
    End Function

    ''' <summary>Fills rows 1 to rows.Length of the Filter window through its add buttons.</summary>
    Private Sub SetRows(ParamArray rows As (Text As String, Ticked As Boolean)())
        ' Only three add buttons are listed, so at most four rows can be set. Row i+1 appears
        ' through row i's add button, so three rows click Button2 and Button4.
        Dim adds = {Filter.Button2, Filter.Button4, Filter.Button6}
        For i = 0 To rows.Length - 1
            If i > 0 Then adds(i - 1).PerformClick()
            Dim n = (i + 1).ToString()
            CType(Filter.Controls("TextBox" & n), TextBox).Text = rows(i).Text
            CType(Filter.Controls("CheckBox" & n), CheckBox).Checked = rows(i).Ticked
        Next
    End Sub

    <Fact>
    Public Sub LoadStartsFromThePfadOfLfaIni()
        ' The Pfad line, key and path split by a tab, gives the name the load dialog offers, so
        ' accepting it unchanged loads app.log.
        Dim log = WriteFile("app.log", "first", "second", "third")
        WriteIni("Pfad:" & vbTab & log)
        Dim main = Start()
        Assert.True(LoadFile(main))
        Assert.Equal("first" & vbCrLf & "second" & vbCrLf & "third", main.TextBox1.Text)
        Assert.Equal({"first", "second", "third"}, logFileAnalyzer.Module1.ar_inhalt)
        Assert.Equal(log, main.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub OneLineFileAfterALongerOneFiltersOnlyItsOwnLine()
        Dim main = Start()
        ' Loading three lines and then one must leave ar_inhalt with a single entry, so the filter
        ' sees no lines left over from the longer file.
        LoadFile(main, WriteFile("long.log", "a", "b", "c"))
        LoadFile(main, WriteFile("short.log", "only"))
        main.Button1.PerformClick()
        Assert.Equal({"only"}, logFileAnalyzer.Module1.ar_inhalt)
        Assert.Equal("only", main.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub PositivDropsMatchingLinesAndNegativKeepsThem()
        Dim main = Start()
        LoadFile(main, WriteFile("app.log", "ERROR disk", "WARN cpu", "INFO boot", "error low"))
        ' Only ticked rows filter, and matching is case sensitive, so ERROR disk goes while WARN
        ' cpu and error low stay.
        SetRows(("ERROR", True), ("WARN", False))
        main.Button1.PerformClick()
        Assert.Equal({"WARN cpu", "INFO boot", "error low"}, main.TextBox2.Lines)
        Filter.RadioButton4.Checked = True
        main.Button1.PerformClick()
        Assert.Equal({"ERROR disk"}, main.TextBox2.Lines)
    End Sub

    <Fact>
    Public Sub RegularExpressionModeMatchesPatterns()
        Dim main = Start()
        LoadFile(main, WriteFile("app.log", "ERROR disk", "WARN cpu", "INFO boot"))
        ' With RadioButton4 alone, the pattern is searched as plain text and matches nothing;
        ' RadioButton2 turns on regular expressions.
        SetRows(("^[A-Z]+ (cpu|boot)$", True))
        Filter.RadioButton4.Checked = True
        main.Button1.PerformClick()
        Assert.Equal("", main.TextBox2.Text)
        Filter.RadioButton2.Checked = True
        main.Button1.PerformClick()
        Assert.Equal({"WARN cpu", "INFO boot"}, main.TextBox2.Lines)
        ' A pattern that does not parse is reported in a message, and the result stays.
        Filter.TextBox1.Text = "(cpu"
        ' The message about the bad pattern counts as a dialog, so Answered is True both here and
        ' for the test button.
        Assert.True(Answered(AddressOf main.Button1.PerformClick))
        Assert.Equal({"WARN cpu", "INFO boot"}, main.TextBox2.Lines)
        Assert.True(Answered(AddressOf main.Button5.PerformClick))
    End Sub

    <Fact>
    Public Sub RunsOfBlankKeptLinesCollapseToOne()
        Dim main = Start()
        ' Once DROP is gone, the kept lines are a, "", " ", "", b, "", "", c. Each run of empty or
        ' space-only lines collapses to one empty line, giving a, "", b, "", c.
        LoadFile(main, WriteFile("app.log", "a", "", " ", "", "b", "", "DROP", "", "c"))
        SetRows(("DROP", True))
        main.Button1.PerformClick()
        Assert.Equal({"a", "", "b", "", "c"}, main.TextBox2.Lines)
    End Sub

    <Fact>
    Public Sub TestColoursMatchingLinesRedInPlaceOfTheResult()
        Dim main = Start()
        Dim lines = {"ERROR disk", "INFO boot", "ERROR net", "", "ERROR cpu", "WARN low memory", "ERROR last line"}
        LoadFile(main, WriteFile("app.log", lines))
        SetRows(("ERROR", True))
        ' Button5 shows every loaded line in RichTextBox1, in place of TextBox2, and colours the
        ' matching lines red.
        main.Button5.PerformClick()
        Assert.True(main.RichTextBox1.Visible)
        Assert.False(main.TextBox2.Visible)
        ' The first and the last character of each line; an empty line's is its line break.
        Dim red = Function(at As Integer)
                      main.RichTextBox1.Select(at, 1)
                      Return main.RichTextBox1.SelectionColor = Color.Red
                  End Function
        Dim colours = lines.Select(
            Function(line, i)
                Dim first = main.RichTextBox1.GetFirstCharIndexFromLine(i)
                ' Math.Max keeps an empty line at its first index, so both checks fall on its line
                ' break.
                Return {red(first), red(first + Math.Max(line.Length - 1, 0))}
            End Function).ToArray()
        Assert.Equal(lines.Select(Function(line) {line.StartsWith("ERROR"), line.StartsWith("ERROR")}).ToArray(), colours)
        main.Button1.PerformClick()
        Assert.False(main.RichTextBox1.Visible)
        Assert.True(main.TextBox2.Visible)
    End Sub

    <Fact>
    Public Sub SaveWritesTheResultUnderTheLoadedNameWithNew()
        Dim main = Start()
        Dim target = Path.Combine(Work, "unwanted.txt")
        ' Before a load, and after a load with no filtering, Save opens no dialog, so the typed
        ' name goes unused.
        Assert.False(Answered(AddressOf main.Button4.PerformClick, target))
        LoadFile(main, WriteFile("app.log", "ERROR disk", "INFO boot", "WARN cpu"))
        Assert.False(Answered(AddressOf main.Button4.PerformClick, target))
        SetRows(("ERROR", True))
        main.Button1.PerformClick()
        ' After filtering, the offered name is the loaded name with _new added, in the loaded
        ' file's folder.
        Assert.True(Answered(AddressOf main.Button4.PerformClick))
        Dim saved = Directory.GetFiles(Work, "app_new*").Single()
        Assert.Equal({"INFO boot", "WARN cpu"}, File.ReadAllLines(saved))
    End Sub

    <Fact>
    Public Sub CloseWritesLfaIniAndClosesBothWindows()
        Dim log = WriteFile("app.log", "x")
        WriteIni("Pfad:" & vbTab & log)
        Dim main = Start()
        ' The window is kept in a local so that the check after closing looks at this window.
        Dim filterWindow = Filter
        SetRows(("ERROR", True), ("WARN", False))
        Filter.RadioButton2.Checked = True
        Filter.RadioButton4.Checked = True
        Dim place = String.Join(vbTab, main.Location.X, main.Location.Y, main.Width, main.Height)
        main.Button2.PerformClick()
        Assert.True(main.IsDisposed)
        Assert.True(filterWindow.IsDisposed)
        ' The lines come in a fixed order: Pfad, then Koordinaten as X, Y, width and height, then
        ' one FilterN line per row with its text and tick. Suchmodus and Filter Modus follow, each
        ' with a second value of True when RadioButton2 or RadioButton4 is checked, and Filter
        ' Index comes last.
        Assert.Equal({"Pfad:" & vbTab & log, "Koordinaten:" & vbTab & place, "Filter1:" & vbTab & "ERROR" & vbTab & "True",
                      "Filter2:" & vbTab & "WARN" & vbTab & "False", "Suchmodus:" & vbTab & "False" & vbTab & "True",
                      "Filter Modus:" & vbTab & "False" & vbTab & "True", "Filter Index:" & vbTab & logFileAnalyzer.Module1.Gfilter_index},
                     File.ReadAllLines(IniFile))
    End Sub

    <Fact>
    Public Sub IniFileSpeichernWritesTheSettingsToTheChosenFile()
        Dim main = Start()
        SetRows(("ERROR", True), ("WARN", False), ("INFO", True))
        Filter.RadioButton4.Checked = True
        Dim target = Path.Combine(Work, "set.ini")
        ' With no file loaded, Pfad is empty, and Suchmodus reads True False because RadioButton2
        ' was left unchecked.
        Assert.True(Answered(AddressOf main.IniDateiSpeichernToolStripMenuItem.PerformClick, target))
        Assert.Equal({"Pfad:" & vbTab, "Koordinaten:" & vbTab & String.Join(vbTab, main.Location.X, main.Location.Y, main.Width, main.Height),
                      "Filter1:" & vbTab & "ERROR" & vbTab & "True", "Filter2:" & vbTab & "WARN" & vbTab & "False",
                      "Filter3:" & vbTab & "INFO" & vbTab & "True", "Suchmodus:" & vbTab & "True" & vbTab & "False",
                      "Filter Modus:" & vbTab & "False" & vbTab & "True", "Filter Index:" & vbTab & logFileAnalyzer.Module1.Gfilter_index},
                     File.ReadAllLines(target))
    End Sub

    <Fact>
    Public Sub IniFileLadenReplacesTheRowsModesAndPfadButNotThePlace()
        Dim log = WriteFile("app.log", "from the set")
        Dim chosen = WriteFile("set.ini", "Pfad:" & vbTab & log, "Koordinaten:" & vbTab & "1" & vbTab & "2" & vbTab & "300" & vbTab & "300",
                               "Filter1:" & vbTab & "A" & vbTab & "False", "Filter2:" & vbTab & "B" & vbTab & "True",
                               "Suchmodus:" & vbTab & "False" & vbTab & "True", "Filter Modus:" & vbTab & "False" & vbTab & "True")
        Directory.CreateDirectory(Folder)
        Dim main = Start()
        SetRows(("x", True), ("y", True), ("z", True))
        Dim place = main.Bounds
        ' The chosen ini replaces rows 1 and 2, empties and hides row 3, sets the count to 2 and
        ' sets both modes, but leaves the window's bounds alone.
        Assert.True(Answered(AddressOf main.IniDateiLadenToolStripMenuItem.PerformClick, chosen))
        Assert.Equal({"A", "B", ""}, {Filter.TextBox1.Text, Filter.TextBox2.Text, Filter.TextBox3.Text})
        Assert.Equal({False, True}, {Filter.CheckBox1.Checked, Filter.CheckBox2.Checked})
        Assert.Equal({True, False}, {Filter.TextBox2.Visible, Filter.TextBox3.Visible})
        Assert.Equal(2, logFileAnalyzer.Module1.Gzeilen_anz)
        Assert.True(Filter.RadioButton2.Checked And Filter.RadioButton4.Checked)
        Assert.Equal(place, main.Bounds)
        Assert.True(LoadFile(main))
        Assert.Equal("from the set", main.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub IniFileWithoutFiltersLeavesRowOneToAddFrom()
        Directory.CreateDirectory(Folder)
        Dim chosen = WriteFile("empty.ini", "Pfad:" & vbTab, "Suchmodus:" & vbTab & "True" & vbTab & "False")
        Dim main = Start()
        SetRows(("x", True), ("y", True), ("z", True))
        Answered(AddressOf main.IniDateiLadenToolStripMenuItem.PerformClick, chosen)
        ' An ini with no Filter lines still leaves row 1, so its add button shows row 2 and the
        ' count becomes 2.
        Filter.Button2.PerformClick()
        Assert.True(Filter.TextBox2.Visible)
        Assert.Equal(2, logFileAnalyzer.Module1.Gzeilen_anz)
    End Sub

    <Fact>
    Public Sub BoxesPassOnlyArrowsCopyAndCtrlPaging()
        Dim main = Start()
        ' OnKeyDown is called on each box directly, and a key counts as passed when the handler
        ' leaves SuppressKeyPress False.
        Dim onKeyDown = GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim keys = {Windows.Forms.Keys.Left, Windows.Forms.Keys.Down Or Windows.Forms.Keys.Shift, Windows.Forms.Keys.Control Or Windows.Forms.Keys.C,
                    Windows.Forms.Keys.Control Or Windows.Forms.Keys.PageDown, Windows.Forms.Keys.A, Windows.Forms.Keys.Delete, Windows.Forms.Keys.PageUp,
                    Windows.Forms.Keys.Control Or Windows.Forms.Keys.V, Windows.Forms.Keys.Alt Or Windows.Forms.Keys.Left}
        For Each box As Control In {main.TextBox1, main.TextBox2, main.RichTextBox1}
            Dim passed = keys.Select(
                Function(k)
                    Dim e As New KeyEventArgs(k)
                    onKeyDown.Invoke(box, {e})
                    Return Not e.SuppressKeyPress
                End Function).ToArray()
            ' Arrows, shifted arrows, Ctrl+C and Ctrl+PageDown pass; letters, Delete, plain
            ' PageUp, Ctrl+V and Alt+Left are suppressed.
            Assert.Equal({True, True, True, True, False, False, False, False, False}, passed)
        Next
    End Sub

    <Fact>
    Public Sub ResizeLaysOutFromTheFormSize()
        Dim main = Start()
        ' The layout is checked after a second size change, so it must follow from 500 by 620
        ' alone.
        main.Size = New Size(600, 700)
        main.Size = New Size(500, 620)
        Assert.Equal({222, 222}, {main.TextBox1.Width, main.TextBox2.Width})
        Assert.Equal({250, 250}, {main.TextBox2.Left, main.Button5.Left})
        ' 404 with the designer's width of 68; Mono's font scaling widens the button.
        Assert.Equal(New Point(472, 528), New Point(main.Button2.Right, main.Button2.Top))
    End Sub
End Class
