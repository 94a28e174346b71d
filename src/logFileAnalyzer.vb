' Runs the main window of a log viewer. It loads a text file into TextBox1, filters the file's
' lines by up to 25 patterns taken from the separate Filter window, and shows the result either as
' a reduced copy in TextBox2 or as red highlighting in RichTextBox1. The loaded file is held
' twice: as text in TextBox1, which Button5 splits again, and one line per element in ar_inhalt,
' which Button1 reads. Gfilter is refilled with the active patterns on each filter click. Settings
' are written as tab-separated lines to lfa.ini under %APPDATA%\logFileAnalyzer when Button2
' closes both windows, read back on load, and can be saved to or loaded from any chosen .ini
' through the menu; they cover the last path, window bounds, filter texts and flags, radio states
' and the open dialog's filter index. The load handler shows the Filter window first, because
' every other handler reads its controls.
Imports System.IO
Imports System.Text.RegularExpressions
Public Class logFileAnalyzer
    ''' <summary>
    ''' Set from the open dialog in Button3, or from the Pfad line of an ini file. While it is
    ''' empty, Button2 writes no lfa.ini, Button4 saves nothing, and Button3 first tries to recover
    ''' a path from lfa.ini.
    ''' </summary>
    Dim fn As String = ""           'incl. whole path
    ''' <summary>
    ''' Derived from fn as the part after the last backslash. Button4 builds its suggested save name
    ''' from it.
    ''' </summary>
    Dim file_name As String = ""    'only filename
    ''' <summary>
    ''' Everything in fn before the last backslash, joined again with backslashes: "C:\logs\app.log"
    ''' gives "C:\logs". For a path with no backslash the join loop runs zero times, so the value
    ''' from the previous file stays. The open and save dialogs start in this folder.
    ''' </summary>
    Dim dir_name As String = ""

    ''' <summary>
    ''' The Filter window as Module1 reaches it (logFileAnalyzer.Filter): the same default instance
    ''' that the rest of the code uses.
    ''' </summary>
    Public Shared ReadOnly Property Filter As Filter
        Get
            Return My.Forms.Filter
        End Get
    End Property

    ''' <summary>
    ''' Saves the current state to the fixed lfa.ini, then closes the main form and the Filter
    ''' window. The settings block runs only when fn holds a path, so without a loaded or remembered
    ''' file an existing lfa.ini is left untouched. Any exception while creating the folder or
    ''' writing is swallowed by the empty Catch, and the two Close calls still run afterwards.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' ExpandEnvironmentVariables turns %APPDATA% into the user's roaming application-data
        ' folder. The same folder and file paths are built again in each handler that reads or
        ' writes settings.
        Dim appdata_dir As String = Environment.ExpandEnvironmentVariables("%APPDATA%")
        Dim folder_name As String = appdata_dir & "\logFileAnalyzer"
        Dim ini_file_name As String = appdata_dir & "\logFileAnalyzer\lfa.ini"
        Try
            Dim dir As New System.IO.DirectoryInfo(folder_name)
            If dir.Exists Then
            Else
                ' The folder must exist before FileInfo.CreateText can create lfa.ini inside it.
                dir.Create()
            End If
            Dim fInfo As New IO.FileInfo(ini_file_name)
            If fn <> "" Then
                ' Check If file there
                If fInfo.Exists Then
                    ' if yes delete existing file
                    fInfo.Delete()
                End If
                '**********************************************************************************
                'Main info
                Dim sw As StreamWriter = fInfo.CreateText()
                ' The layout is positional. The Pfad and Koordinaten lines come first, so the
                ' filter lines start at the third line (index 2). Both ini readers in this class
                ' map index 2 to filter 1, index 3 to filter 2, and so on, without looking at the
                ' FilterN label.
                sw.WriteLine("Pfad:" & vbTab & fn)
                ' Bounds are four tab-separated integers in the order X, Y, width, height, e.g.
                ' "Koordinaten:", 100, 50, 800, 600 with tabs between.
                sw.WriteLine("Koordinaten:" & vbTab & Me.Location.X & vbTab & Me.Location.Y & vbTab & Me.Width & vbTab & Me.Height)
                ' Filter 1 is written whenever it has text, while filters 2 to 25 also need a
                ' visible text box. The check flag is joined with & and so appears as "True" or
                ' "False", which CBool reads back on load.
                If Filter.TextBox1.Text <> "" Then
                    sw.WriteLine("Filter1:" & vbTab & Filter.TextBox1.Text & vbTab & Filter.CheckBox1.Checked)
                End If
                ' Only non-empty, visible filters are written, so gaps close up. With text in
                ' filters 1 and 3 only, the filter 3 entry becomes the fourth line (index 3) and
                ' loads back into TextBox2.
                If Filter.TextBox2.Text <> "" And Filter.TextBox2.Visible = True Then
                    sw.WriteLine("Filter2:" & vbTab & Filter.TextBox2.Text & vbTab & Filter.CheckBox2.Checked)
                End If
                If Filter.TextBox3.Text <> "" And Filter.TextBox3.Visible = True Then
                    sw.WriteLine("Filter3:" & vbTab & Filter.TextBox3.Text & vbTab & Filter.CheckBox3.Checked)
                End If
                If Filter.TextBox4.Text <> "" And Filter.TextBox4.Visible = True Then
                    sw.WriteLine("Filter4:" & vbTab & Filter.TextBox4.Text & vbTab & Filter.CheckBox4.Checked)
                End If
                If Filter.TextBox5.Text <> "" And Filter.TextBox5.Visible = True Then
                    sw.WriteLine("Filter5:" & vbTab & Filter.TextBox5.Text & vbTab & Filter.CheckBox5.Checked)
                End If
                If Filter.TextBox6.Text <> "" And Filter.TextBox6.Visible = True Then
                    sw.WriteLine("Filter6:" & vbTab & Filter.TextBox6.Text & vbTab & Filter.CheckBox6.Checked)
                End If
                If Filter.TextBox7.Text <> "" And Filter.TextBox7.Visible = True Then
                    sw.WriteLine("Filter7:" & vbTab & Filter.TextBox7.Text & vbTab & Filter.CheckBox7.Checked)
                End If
                If Filter.TextBox8.Text <> "" And Filter.TextBox8.Visible = True Then
                    sw.WriteLine("Filter8:" & vbTab & Filter.TextBox8.Text & vbTab & Filter.CheckBox8.Checked)
                End If
                If Filter.TextBox9.Text <> "" And Filter.TextBox9.Visible = True Then
                    sw.WriteLine("Filter9:" & vbTab & Filter.TextBox9.Text & vbTab & Filter.CheckBox9.Checked)
                End If
                If Filter.TextBox10.Text <> "" And Filter.TextBox10.Visible = True Then
                    sw.WriteLine("Filter10:" & vbTab & Filter.TextBox10.Text & vbTab & Filter.CheckBox10.Checked)
                End If
                If Filter.TextBox11.Text <> "" And Filter.TextBox11.Visible = True Then
                    sw.WriteLine("Filter11:" & vbTab & Filter.TextBox11.Text & vbTab & Filter.CheckBox11.Checked)
                End If
                If Filter.TextBox12.Text <> "" And Filter.TextBox12.Visible = True Then
                    sw.WriteLine("Filter12:" & vbTab & Filter.TextBox12.Text & vbTab & Filter.CheckBox12.Checked)
                End If
                If Filter.TextBox13.Text <> "" And Filter.TextBox13.Visible = True Then
                    sw.WriteLine("Filter13:" & vbTab & Filter.TextBox13.Text & vbTab & Filter.CheckBox13.Checked)
                End If
                If Filter.TextBox14.Text <> "" And Filter.TextBox14.Visible = True Then
                    sw.WriteLine("Filter14:" & vbTab & Filter.TextBox14.Text & vbTab & Filter.CheckBox14.Checked)
                End If
                If Filter.TextBox15.Text <> "" And Filter.TextBox15.Visible = True Then
                    sw.WriteLine("Filter15:" & vbTab & Filter.TextBox15.Text & vbTab & Filter.CheckBox15.Checked)
                End If
                If Filter.TextBox16.Text <> "" And Filter.TextBox16.Visible = True Then
                    sw.WriteLine("Filter16:" & vbTab & Filter.TextBox16.Text & vbTab & Filter.CheckBox16.Checked)
                End If
                If Filter.TextBox17.Text <> "" And Filter.TextBox17.Visible = True Then
                    sw.WriteLine("Filter17:" & vbTab & Filter.TextBox17.Text & vbTab & Filter.CheckBox17.Checked)
                End If
                If Filter.TextBox18.Text <> "" And Filter.TextBox18.Visible = True Then
                    sw.WriteLine("Filter18:" & vbTab & Filter.TextBox18.Text & vbTab & Filter.CheckBox18.Checked)
                End If
                If Filter.TextBox19.Text <> "" And Filter.TextBox19.Visible = True Then
                    sw.WriteLine("Filter19:" & vbTab & Filter.TextBox19.Text & vbTab & Filter.CheckBox19.Checked)
                End If
                If Filter.TextBox20.Text <> "" And Filter.TextBox20.Visible = True Then
                    sw.WriteLine("Filter20:" & vbTab & Filter.TextBox20.Text & vbTab & Filter.CheckBox20.Checked)
                End If
                If Filter.TextBox21.Text <> "" And Filter.TextBox21.Visible = True Then
                    sw.WriteLine("Filter21:" & vbTab & Filter.TextBox21.Text & vbTab & Filter.CheckBox21.Checked)
                End If
                If Filter.TextBox22.Text <> "" And Filter.TextBox22.Visible = True Then
                    sw.WriteLine("Filter22:" & vbTab & Filter.TextBox22.Text & vbTab & Filter.CheckBox22.Checked)
                End If
                If Filter.TextBox23.Text <> "" And Filter.TextBox23.Visible = True Then
                    sw.WriteLine("Filter23:" & vbTab & Filter.TextBox23.Text & vbTab & Filter.CheckBox23.Checked)
                End If
                If Filter.TextBox24.Text <> "" And Filter.TextBox24.Visible = True Then
                    sw.WriteLine("Filter24:" & vbTab & Filter.TextBox24.Text & vbTab & Filter.CheckBox24.Checked)
                End If
                If Filter.TextBox25.Text <> "" And Filter.TextBox25.Visible = True Then
                    sw.WriteLine("Filter25:" & vbTab & Filter.TextBox25.Text & vbTab & Filter.CheckBox25.Checked)
                End If
                ' Each radio group is stored as a pair of flags so both buttons can be restored.
                ' These labelled lines follow the filters, and the readers recognise them by label
                ' before any index check.
                sw.WriteLine("Suchmodus:" & vbTab & Filter.RadioButton1.Checked & vbTab & Filter.RadioButton2.Checked)
                sw.WriteLine("Filter Modus:" & vbTab & Filter.RadioButton3.Checked & vbTab & Filter.RadioButton4.Checked)
                ' Gfilter_index is the 1-based FilterIndex last chosen in the open dialog of
                ' Button3.
                sw.WriteLine("Filter Index:" & vbTab & Gfilter_index)
                '**********************************************************************************
                ' Write to the file
                sw.Flush()
                ' Close the file
                sw.Close()
            End If
        Catch ex As Exception
        End Try
        ' Runs even when saving failed, since the Catch above is empty.
        Me.Close()
        Filter.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick a log file and loads it. The dialog starts at fn or, while fn is still
    ''' empty, at the path from the first Pfad line of lfa.ini. On OK the file is read line by line
    ''' into TextBox1 (joined with vbNewLine) and into ar_inhalt (one element per line). file_name
    ''' and dir_name are then refreshed for Button4's save dialog.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim flag As Boolean = True
        Dim file_content As String = ""
        Dim zeilen_anz As Integer = 0
        Dim line As String = ""
        Dim appdata_dir As String = Environment.ExpandEnvironmentVariables("%APPDATA%") 'gets the roaming directory for the user
        Dim folder_name As String = appdata_dir & "\logFileAnalyzer"
        Dim ini_file_name As String = appdata_dir & "\logFileAnalyzer\lfa.ini"
        Dim dir As New System.IO.DirectoryInfo(folder_name)
        If dir.Exists Then
            Dim fInfo As New IO.FileInfo(ini_file_name)
            If fInfo.Exists Then
                ' Only the Pfad line is needed here, so the file is read with a StreamReader and
                ' reading stops at the first match.
                Dim sr As StreamReader = fInfo.OpenText()
                Dim str() As String
                Dim var As Boolean

                'read path of last opend file, but only if it is opened for the first time
                If fn = "" Then
                    While var = False
                        ' Peek returns -1 at end of file. That ends the loop when lfa.ini has no
                        ' Pfad line, and fn then stays empty.
                        If sr.Peek() >= 0 Then
                            str = sr.ReadLine.Split(New Char() {vbTab})
                            If str(0).IndexOf("Pfad:") = 0 Then   'if unreasonable value in .ini file, than => everything is okay (note: index starts with 0)
                                fn = str(1)
                                var = True
                            End If
                        Else
                            var = True
                        End If
                    End While
                End If
                sr.Close()
            End If
        End If
        If fn <> "" Then
            Dim ar() As String
            ' Splitting "C:\logs\app.log" on backslashes gives {"C:", "logs", "app.log"}. The last
            ' element is the file name, and the loop joins the others back into "C:\logs".
            ar = fn.Split(New Char() {"\"c})
            file_name = ar(ar.GetUpperBound(0))
            For i = 0 To ar.GetUpperBound(0) - 1
                If i = 0 Then
                    dir_name = ar(i)
                Else
                    dir_name = dir_name & "\" & ar(i)
                End If
            Next
            OpenFileDialog1.InitialDirectory = dir_name
            OpenFileDialog1.FileName = file_name
        Else
            ' With no remembered path, the dialog opens at the root of drive C with no preset
            ' name.
            OpenFileDialog1.InitialDirectory = "c:\"
            OpenFileDialog1.FileName = ""
        End If
        ' Five choices. FilterIndex counts from 1, so Gfilter_index 2 selects log files and 5
        ' selects all files.
        OpenFileDialog1.Filter = "txt files (*.txt)|*.txt|log files (*.log)|*.log|out files (*.out)|*.out|rep and dat (*.rep;*.dat)|*.rep;*.dat|All files (*.*)|*.*"
        ' Gfilter_index is read from the ini files by Load and the menu loader, so the dialog
        ' reopens on the file type used last, even across runs.
        OpenFileDialog1.FilterIndex = Gfilter_index
        ' With RestoreDirectory the dialog puts back the process's current directory after it
        ' closes, so relative paths elsewhere are not moved by browsing.
        OpenFileDialog1.RestoreDirectory = True
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' fn changes before the file is read, so it keeps the new choice even if reading then
            ' fails.
            fn = OpenFileDialog1.FileName
            ' Stored right after OK, so both the next dialog and the next lfa.ini keep the file
            ' type the user picked.
            Gfilter_index = OpenFileDialog1.FilterIndex

            Try
                Dim fInfo As New IO.FileInfo(OpenFileDialog1.FileName)
                Dim sr As StreamReader = fInfo.OpenText()
                ' For an empty file the loop never runs. file_content stays empty and ar_inhalt
                ' keeps the previous file's lines, which Button1 then skips because it tests
                ' TextBox1.Text first.
                Do While sr.Peek >= 0
                    If flag = True Then
                        file_content = sr.ReadLine
                        ' The first line starts the array anew, so no lines of an earlier, longer
                        ' file stay behind it.
                        ReDim ar_inhalt(0)
                        ar_inhalt(0) = file_content
                        ' zeilen_anz counts the lines read so far, which is also the next free
                        ' index of ar_inhalt.
                        zeilen_anz = zeilen_anz + 1
                        flag = False
                    Else
                        line = sr.ReadLine
                        ' ReadLine strips whichever line ending the file uses, and the lines are
                        ' joined again with vbNewLine (CR LF), so TextBox1 shows one line per file
                        ' line.
                        file_content = file_content & vbNewLine & line
                        ' From the second line on, the array is resized to exactly zeilen_anz + 1
                        ' elements, so it ends with one element per line.
                        ReDim Preserve ar_inhalt(zeilen_anz)
                        ar_inhalt(zeilen_anz) = line
                        zeilen_anz = zeilen_anz + 1
                    End If
                Loop
                ' The whole text is set once after the loop, not per line.
                TextBox1.Text = file_content
                sr.Close()
                ToolStripStatusLabel1.Text = fn
                Dim ar() As String
                ' Same split as before opening, now on the chosen path, so Button4 proposes a name
                ' and folder derived from the file just loaded.
                ar = fn.Split(New Char() {"\"c})
                file_name = ar(ar.GetUpperBound(0))
                For i = 0 To ar.GetUpperBound(0) - 1
                    If i = 0 Then
                        dir_name = ar(i)
                    Else
                        dir_name = dir_name & "\" & ar(i)
                    End If
                Next
            Catch ex As Exception
                ' Any error while opening or reading lands here. If it comes after some lines were
                ' read, ar_inhalt already holds those lines while TextBox1 still shows the
                ' previous text, because TextBox1 is only set after the loop.
                MessageBox.Show("Kann das file nicht lesen. Original Error: " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Lays out the controls from the current form size. Button3, Button1 and Button2 sit in a row
    ''' 92 pixels above the bottom edge, and Button4 and Button5 sit 125 pixels above it. TextBox1
    ''' fills the left half, and TextBox2 and RichTextBox1 get the same rectangle in the right half.
    ''' Load also calls this handler directly.
    ''' </summary>
    Private Sub logFileAnalyzer_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim frmW As Integer
        Dim frmH As Integer
        Dim btn2_x As Integer
        Dim btn3_right As Integer
        Dim btn1_x_diff As Integer
        frmW = Me.Width
        frmH = Me.Height
        btn2_x = Button2.Location.X
        btn3_right = Button3.Location.X + Button3.Width
        ' Centres Button1 in the gap between Button3's right edge and Button2's left edge.
        ' Example: Button3 at x 12 with width 100 (right edge 112), Button2 at x 600, Button1
        ' width 100. The spare width is 600 - 112 - 100 = 388, half of it is 194, so Button1 goes
        ' to x 306. Button2's x is read before Button2 is moved below, so the centring uses its
        ' previous position.
        btn1_x_diff = CInt((btn2_x - btn3_right - Button1.Width) / 2)
        Button1.Location = New Point(btn3_right + btn1_x_diff, frmH - 92)
        ' Right-aligned: with frmW 800 and a Button2 width of 100, x = 800 - 100 - 28 = 672.
        Button2.Location = New Point(frmW - Button2.Width - 12 - 8 - 8, frmH - 92)
        Button3.Location = New Point(12, frmH - 92)
        ' For frmW 800 this gives x = 800 - 88 = 712.
        Button4.Location = New Point(frmW - 8 - 12 - 8 - 60, frmH - 125)
        ' Button5 starts at the horizontal middle, the same x as the right-hand text boxes.
        Button5.Location = New Point(CInt(frmW / 2), frmH - 125)
        ' Each half is frmW / 2 minus 28, so 372 for frmW 800. For frmW 801 the value 372.5 is
        ' rounded by CInt to the even neighbour, 372.
        TextBox1.Width = CInt((frmW / 2) - 8 - 12 - 8)
        TextBox1.Height = frmH - 153
        TextBox2.Height = frmH - 180
        ' TextBox2 and RichTextBox1 get identical bounds here and below, so Visible alone decides
        ' which of the two is seen.
        TextBox2.Location = New Point(CInt(frmW / 2), 45)
        TextBox2.Width = CInt((frmW / 2) - 8 - 12 - 8)
        RichTextBox1.Location = New Point(CInt(frmW / 2), 45)
        RichTextBox1.Width = CInt((frmW / 2) - 8 - 12 - 8)
        RichTextBox1.Height = frmH - 180
    End Sub

    ''' <summary>
    ''' Shows the Filter window, then restores settings from lfa.ini if the file exists: last path,
    ''' window bounds, filter texts and flags, radio states and the dialog filter index. Without
    ''' lfa.ini, only the Filter window is placed next to the main form. An exception while reading
    ''' or converting, such as a missing field or non-numeric text, is swallowed. The settings
    ''' applied before it stay, and the Refresh is skipped.
    ''' </summary>
    Private Sub logFileAnalyzer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Filter.Show()   'both to ensure all variables are filled
        ' Gzeilen_anz starts at 1 and is raised while filter lines are read. After k filter lines
        ' it ends at k.
        Gzeilen_anz = 1

        Dim appdata_dir As String = Environment.ExpandEnvironmentVariables("%APPDATA%") 'gets the roaming directory for the user
        Dim folder_name As String = appdata_dir & "\logFileAnalyzer"
        Dim ini_file_name As String = appdata_dir & "\logFileAnalyzer\lfa.ini"
        Try
            Dim fInfo As New IO.FileInfo(ini_file_name)
            If fInfo.Exists Then

                ' Long paths are cut to their last 40 characters for the Filter window's title. A
                ' 55-character path shows "Filter: ... " followed by its characters from
                ' zero-based index 15 on.
                If ini_file_name.Length <= 40 Then
                    Filter.Text = "Filter: " & ini_file_name
                Else
                    Filter.Text = "Filter: ... " & ini_file_name.Substring(ini_file_name.Length - 40)
                End If

                'read settings from .ini file

                Dim line_list() As String = File.ReadAllLines(ini_file_name)
                Dim str() As String
                ' Labelled lines are recognised anywhere in the file, but filter lines only by
                ' position: index 2 fills filter 1, index 3 fills filter 2, up to index 26 for
                ' filter 25. Unlabelled lines beyond index 26 are ignored.
                For i = 0 To line_list.GetUpperBound(0)
                    str = line_list(i).Split(New Char() {vbTab})

                    If str(0).IndexOf("Pfad:") = 0 Then   'if unreasonable value in .ini file, than => everything is okay (note: index starts with 0)
                        fn = str(1)
                    ElseIf str(0).IndexOf("Koordinaten:") = 0 Then   'if unreasonable value in .ini file, than => everything is okay (note: index starts with 0)
                        ' CInt converts the stored text. A non-numeric field throws and ends the
                        ' whole loading via the Catch below.
                        Me.Location = New Point(CInt(str(1)), CInt(str(2)))
                        Me.Width = CInt(str(3))
                        Me.Height = CInt(str(4))
                        ' Same centring formula as in the Resize handler, but the vertical
                        ' position comes from the stored height str(4).
                        Button1.Location = New Point(CInt(Button3.Location.X + Button3.Width + (Button2.Location.X - (Button3.Location.X + Button3.Width) - Button1.Width) / 2), CInt(str(4)) - 92)
                        ' The Filter window is placed 5 pixels right of the main form's right edge
                        ' and 5 pixels below its top. A stored X 100, Y 50 and width 800 put it at
                        ' (905, 55).
                        Filter.Location = New Point(CInt(str(1)) + CInt(str(3)) + 5, CInt(str(2)) + 5)
                        ' Repaints the Filter window at its new position before the remaining
                        ' lines are read.
                        Filter.Refresh()
                    ElseIf str(0).IndexOf("Suchmodus:") = 0 Then
                        ' CBool parses the "True" or "False" text that the saving handlers wrote.
                        Filter.RadioButton1.Checked = CBool(str(1))
                        Filter.RadioButton2.Checked = CBool(str(2))
                    ElseIf str(0).IndexOf("Filter Modus:") = 0 Then
                        Filter.RadioButton3.Checked = CBool(str(1))
                        Filter.RadioButton4.Checked = CBool(str(2))
                    ElseIf str(0).IndexOf("Filter Index:") = 0 Then
                        Gfilter_index = CInt(str(1))
                    ElseIf i = 2 Then
                        ' Unlike the other slots, filter 1 gets no line_visible call, and
                        ' Gzeilen_anz is set to 1 directly.
                        Filter.TextBox1.Text = str(1)
                        Filter.CheckBox1.Checked = CBool(str(2))
                        Gzeilen_anz = 1
                    ElseIf i = 3 Then
                        Filter.TextBox2.Text = str(1)
                        Filter.CheckBox2.Checked = CBool(str(2))
                        ' line_visible receives the slot's filter number, i - 1 (2 for index 3).
                        ' Gzeilen_anz takes the same number, so after the loop it equals the count
                        ' of filter lines read.
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 4 Then
                        Filter.TextBox3.Text = str(1)
                        Filter.CheckBox3.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 5 Then
                        Filter.TextBox4.Text = str(1)
                        Filter.CheckBox4.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 6 Then
                        Filter.TextBox5.Text = str(1)
                        Filter.CheckBox5.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 7 Then
                        Filter.TextBox6.Text = str(1)
                        Filter.CheckBox6.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 8 Then
                        Filter.TextBox7.Text = str(1)
                        Filter.CheckBox7.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 9 Then
                        Filter.TextBox8.Text = str(1)
                        Filter.CheckBox8.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 10 Then
                        Filter.TextBox9.Text = str(1)
                        Filter.CheckBox9.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 11 Then
                        Filter.TextBox10.Text = str(1)
                        Filter.CheckBox10.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 12 Then
                        Filter.TextBox11.Text = str(1)
                        Filter.CheckBox11.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 13 Then
                        Filter.TextBox12.Text = str(1)
                        Filter.CheckBox12.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 14 Then
                        Filter.TextBox13.Text = str(1)
                        Filter.CheckBox13.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 15 Then
                        Filter.TextBox14.Text = str(1)
                        Filter.CheckBox14.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 16 Then
                        Filter.TextBox15.Text = str(1)
                        Filter.CheckBox15.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 17 Then
                        Filter.TextBox16.Text = str(1)
                        Filter.CheckBox16.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 18 Then
                        Filter.TextBox17.Text = str(1)
                        Filter.CheckBox17.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 19 Then
                        Filter.TextBox18.Text = str(1)
                        Filter.CheckBox18.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 20 Then
                        Filter.TextBox19.Text = str(1)
                        Filter.CheckBox19.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 21 Then
                        Filter.TextBox20.Text = str(1)
                        Filter.CheckBox20.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 22 Then
                        Filter.TextBox21.Text = str(1)
                        Filter.CheckBox21.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 23 Then
                        Filter.TextBox22.Text = str(1)
                        Filter.CheckBox22.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 24 Then
                        Filter.TextBox23.Text = str(1)
                        Filter.CheckBox23.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 25 Then
                        Filter.TextBox24.Text = str(1)
                        Filter.CheckBox24.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    ElseIf i = 26 Then
                        Filter.TextBox25.Text = str(1)
                        Filter.CheckBox25.Checked = CBool(str(2))
                        line_visible(i - 1)
                        Gzeilen_anz = i - 1
                    End If
                Next
            Else
                ' Without lfa.ini, the Filter window gets the same offset that a stored position
                ' would give, beside the form's current place.
                Filter.Location = New Point(Me.Location.X + Me.Width + 5, Me.Location.Y + 5)
            End If
            Me.Refresh()
        Catch ex As Exception

        End Try
        ' Mono scales the controls to its font after the form's first Resize, so the controls are
        ' laid out once more from the final size.
        logFileAnalyzer_Resize(sender, e)
    End Sub

    ''' <summary>
    ''' Builds the filtered view in TextBox2 from ar_inhalt. First the text of each checked,
    ''' non-empty filter is copied into Gfilter, packed from index 0, and the same indexes are
    ''' flagged in filter_aktiv; filters 2 to 25 must also be visible. Each line is then tested
    ''' against all flagged patterns, as a plain substring when RadioButton1 is checked and as a
    ''' regular expression otherwise, and one hit is enough. With RadioButton3 checked the lines
    ''' with no hit are kept, otherwise the lines with a hit, and runs of blank lines are cut to
    ''' one.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim include_line As Boolean
        Dim flag As Boolean = True
        Dim new_line As String = ""
        Dim leerzeile As Boolean = False

        ' Indexes 0 to 24, one per possible filter. The array is new on every click, so all
        ' entries start False.
        Dim filter_aktiv(24) As Boolean
        Dim ff_zeilen_anz As Integer = 0
        'get filter info
        If Filter.CheckBox1.Checked = True And Filter.TextBox1.Text <> "" Then
            ' ReDim Preserve sets Gfilter to exactly ff_zeilen_anz + 1 elements, so after these
            ' blocks it holds only the patterns collected now, even if an earlier click collected
            ' more. Example: checked filters 1 and 3 with text give Gfilter = {text1, text3}, with
            ' filter_aktiv(0) and filter_aktiv(1) True.
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox1.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox1.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        ' From filter 2 on, the text box must also be visible. A hidden slot is skipped even when
        ' it is checked and filled.
        If Filter.TextBox2.Visible And Filter.CheckBox2.Checked = True And Filter.TextBox2.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox2.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox2.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox3.Visible And Filter.CheckBox3.Checked = True And Filter.TextBox3.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox3.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox3.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox4.Visible And Filter.CheckBox4.Checked = True And Filter.TextBox4.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox4.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox4.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox5.Visible And Filter.CheckBox5.Checked = True And Filter.TextBox5.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox5.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox5.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox6.Visible And Filter.CheckBox6.Checked = True And Filter.TextBox6.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox6.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox6.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox7.Visible And Filter.CheckBox7.Checked = True And Filter.TextBox7.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox7.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox7.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox8.Visible And Filter.CheckBox8.Checked = True And Filter.TextBox8.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox8.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox8.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox9.Visible And Filter.CheckBox9.Checked = True And Filter.TextBox9.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox9.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox9.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox10.Visible And Filter.CheckBox10.Checked = True And Filter.TextBox10.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox10.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox10.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox11.Visible And Filter.CheckBox11.Checked = True And Filter.TextBox11.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox11.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox11.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox12.Visible And Filter.CheckBox12.Checked = True And Filter.TextBox12.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox12.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox12.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox13.Visible And Filter.CheckBox13.Checked = True And Filter.TextBox13.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox13.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox13.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox14.Visible And Filter.CheckBox14.Checked = True And Filter.TextBox14.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox14.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox14.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox15.Visible And Filter.CheckBox15.Checked = True And Filter.TextBox15.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox15.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox15.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox16.Visible And Filter.CheckBox16.Checked = True And Filter.TextBox16.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox16.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox16.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox17.Visible And Filter.CheckBox17.Checked = True And Filter.TextBox17.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox17.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox17.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox18.Visible And Filter.CheckBox18.Checked = True And Filter.TextBox18.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox18.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox18.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox19.Visible And Filter.CheckBox19.Checked = True And Filter.TextBox19.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox19.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox19.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox20.Visible And Filter.CheckBox20.Checked = True And Filter.TextBox20.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox20.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox20.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox21.Visible And Filter.CheckBox21.Checked = True And Filter.TextBox21.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox21.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox21.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox22.Visible And Filter.CheckBox22.Checked = True And Filter.TextBox22.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox22.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox22.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox23.Visible And Filter.CheckBox23.Checked = True And Filter.TextBox23.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox23.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox23.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox24.Visible And Filter.CheckBox24.Checked = True And Filter.TextBox24.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox24.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox24.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox25.Visible And Filter.CheckBox25.Checked = True And Filter.TextBox25.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox25.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox25.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        'find all lines where filters apply
        If TextBox1.Text <> "" Then
            ' Each element of ar_inhalt is one line of the file loaded by Button3.
            For index1 = 0 To ar_inhalt.GetUpperBound(0)
                include_line = False
                ' Exit For below stops this loop at the first matching filter, because one hit
                ' decides the line.
                For index2 = 0 To Gfilter.GetUpperBound(0)
                    ' filter_aktiv is new and all False on every click. Gfilter keeps its earlier
                    ' contents when no filter was collected above. Only entries flagged in this
                    ' call are tested, so earlier patterns are ignored. GetUpperBound still needs
                    ' Gfilter to hold an array.
                    If filter_aktiv(index2) = True And Gfilter(index2) <> "" Then  'check only filters that are activated

                        If Filter.RadioButton1.Checked = True Then
                            ' String.IndexOf(String) compares case-sensitively under the current
                            ' culture. Any position from 0 up counts as a hit.
                            If ar_inhalt(index1).IndexOf(Gfilter(index2)) > -1 Then
                                include_line = True
                                Exit For
                            End If
                        Else    'regex
                            ' The pattern is parsed again for every line and every filter. A
                            ' pattern the Regex class cannot parse is reported, and TextBox2 stays
                            ' as it was.
                            Dim reg As Regex
                            Try
                                reg = New Regex(Gfilter(index2))
                            Catch ex As ArgumentException
                                MessageBox.Show("Ungültiger regulärer Ausdruck. Original Error: " & ex.Message)
                                Exit Sub
                            End Try
                            ' Match searches the whole line, so a pattern needs ^ and $ to match
                            ' only complete lines. Default options apply, so matching is
                            ' case-sensitive.
                            Dim mat As Match = reg.Match(ar_inhalt(index1))
                            If mat.Success Then
                                include_line = True
                                Exit For
                            End If
                        End If
                    End If
                Next
                ' With RadioButton3 checked, the lines that match none of the active filters are
                ' kept. Otherwise the matching lines are kept. When no filter is active, no line
                ' matches, so the first mode keeps every line and the second keeps none.
                If Filter.RadioButton3.Checked = True Then  'just show the lines with the filter
                    If include_line = False Then
                        If flag = True Then
                            ' The first kept line starts the text with no leading line break, even
                            ' when it is blank, and it does not set leerzeile.
                            new_line = ar_inhalt(index1)
                            flag = False
                        Else
                            ' A blank line here is an empty line or a single space. Only the first
                            ' blank of a run is added, and leerzeile then blocks the rest until a
                            ' non-blank line clears it: kept lines "a", "", " ", "b" give "a", "",
                            ' "b".
                            If ar_inhalt(index1) = "" Or ar_inhalt(index1) = " " Then
                                If leerzeile = False Then
                                    new_line = new_line & vbNewLine & ar_inhalt(index1)
                                    leerzeile = True
                                End If
                            ElseIf ar_inhalt(index1) = " " Then
                            ElseIf ar_inhalt(index1) <> "" Then
                                new_line = new_line & vbNewLine & ar_inhalt(index1)
                                leerzeile = False
                            End If
                        End If
                    End If
                Else
                    ' Same building rules as the branch above, applied to the lines that matched.
                    If include_line = True Then
                        If flag = True Then
                            new_line = ar_inhalt(index1)
                            flag = False
                        Else
                            If ar_inhalt(index1) = "" Or ar_inhalt(index1) = " " Then
                                If leerzeile = False Then
                                    new_line = new_line & vbNewLine & ar_inhalt(index1)
                                    leerzeile = True
                                End If
                            ElseIf ar_inhalt(index1) = " " Then
                            ElseIf ar_inhalt(index1) <> "" Then
                                new_line = new_line & vbNewLine & ar_inhalt(index1)
                                leerzeile = False
                            End If
                        End If
                    End If
                End If
            Next
            TextBox2.Text = new_line
        End If
        ' These two lines run even when TextBox1 is empty, and TextBox2 then comes to the front
        ' with whatever it held before. An invalid regular expression exits before them, so
        ' RichTextBox1 then stays visible if it was.
        RichTextBox1.Visible = False
        TextBox2.Visible = True
    End Sub

    ''' <summary>
    ''' Makes TextBox1 read-only for the keyboard while keeping navigation and copying. Any key with
    ''' Alt is suppressed. Arrow keys pass with other modifiers, so Shift+Right still extends the
    ''' selection. Ctrl+C and Ctrl+PageUp/PageDown pass. Everything else is suppressed, including
    ''' typing, Delete, Ctrl+V and plain PageUp. Setting SuppressKeyPress also marks the key
    ''' handled, so no KeyPress follows.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        ' And masks the modifier bits, and CBool turns a non-zero result into True. The Alt test
        ' comes first, so Alt+Left is blocked although Left alone passes.
        If CBool(e.Modifiers And Keys.Alt) Then
            e.SuppressKeyPress = True
        ElseIf e.KeyCode = Keys.Left Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Down Then
            e.SuppressKeyPress = False
        ElseIf CBool(e.Modifiers And Keys.Control) And e.KeyCode = Keys.C Then
            e.SuppressKeyPress = False
        ElseIf CBool(e.Modifiers And Keys.Control) And (e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown) Then
            e.SuppressKeyPress = False
        Else
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Same key rules as TextBox1's handler, for the filtered output: it can be scrolled, selected
    ''' with Shift+arrows and copied, but typing, deleting and pasting by keyboard are suppressed.
    ''' </summary>
    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        If CBool(e.Modifiers And Keys.Alt) Then
            e.SuppressKeyPress = True
        ElseIf e.KeyCode = Keys.Left Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Down Then
            e.SuppressKeyPress = False
        ElseIf CBool(e.Modifiers And Keys.Control) And e.KeyCode = Keys.C Then
            e.SuppressKeyPress = False
        ElseIf CBool(e.Modifiers And Keys.Control) And (e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown) Then
            e.SuppressKeyPress = False
        Else
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Saves the lines of TextBox2, the filtered result, to a file the user chooses. The dialog
    ''' suggests the loaded file's folder and a name derived from file_name. Nothing happens while
    ''' no path is known or the result is empty. Each line of TextBox2.Lines is written with
    ''' WriteLine, so every line is followed by the writer's line ending, the last one included.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim file_name_new As String = ""
        If fn = "" Or TextBox2.Text = "" Then
            Exit Sub
        End If

        ' Drops the last four characters, meant for a dot and three-letter extension: "app.log"
        ' becomes "app_new". Other extensions are cut the same way ("data.json" gives
        ' "data.j_new"). A name shorter than four characters is kept whole.
        file_name_new = If(file_name.Length < 4, file_name, file_name.Substring(0, file_name.Length - 4)) & "_new"
        ' dir_name and file_name are the ones Button3 set, so the dialog opens beside the loaded
        ' log.
        SaveFileDialog1.InitialDirectory = dir_name
        SaveFileDialog1.FileName = file_name_new
        SaveFileDialog1.Filter = "txt files (*.txt)|*.txt|log files (*.log)|*.log|All files (*.*)|*.*"
        ' Index 1 selects the txt entry of this three-entry filter. With the dialog's default
        ' AddExtension, .txt is appended when the typed name has no extension.
        SaveFileDialog1.FilterIndex = 1
        SaveFileDialog1.RestoreDirectory = True
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' FileInfo.CreateText creates the file or overwrites an existing one. By default the
            ' dialog asks for confirmation before an existing file is chosen.
            Dim fInfo = New IO.FileInfo(SaveFileDialog1.FileName)
            Dim sw As StreamWriter = fInfo.CreateText()
            For Each strLine In TextBox2.Lines
                sw.WriteLine(strLine)
            Next
            ' Write to the file
            sw.Flush()
            ' Close the file
            sw.Close()
        End If
    End Sub

    ''' <summary>
    ''' Shows the whole loaded text in RichTextBox1 and colours red every line that matches any
    ''' active filter, with the same filter collection and matching rules as Button1. Unlike
    ''' Button1, it ignores RadioButton3 and RadioButton4 and reads the lines from TextBox1.Lines
    ''' instead of ar_inhalt. Each matching line is located by its character offset in
    ''' RichTextBox1's text, so the offsets must be counted exactly as that text was built.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim include_line As Boolean
        Dim flag As Boolean = True
        Dim new_line As String = ""
        Dim leerzeile As Boolean = False

        ' Same collection as in Button1: Gfilter is repacked from index 0, and filter_aktiv marks
        ' the entries found in this click.
        Dim filter_aktiv(24) As Boolean
        Dim ff_zeilen_anz As Integer = 0
        'get filter info
        If Filter.CheckBox1.Checked = True And Filter.TextBox1.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox1.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox1.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox2.Visible And Filter.CheckBox2.Checked = True And Filter.TextBox2.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox2.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox2.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox3.Visible And Filter.CheckBox3.Checked = True And Filter.TextBox3.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox3.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox3.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox4.Visible And Filter.CheckBox4.Checked = True And Filter.TextBox4.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox4.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox4.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox5.Visible And Filter.CheckBox5.Checked = True And Filter.TextBox5.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox5.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox5.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox6.Visible And Filter.CheckBox6.Checked = True And Filter.TextBox6.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox6.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox6.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox7.Visible And Filter.CheckBox7.Checked = True And Filter.TextBox7.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox7.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox7.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox8.Visible And Filter.CheckBox8.Checked = True And Filter.TextBox8.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox8.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox8.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox9.Visible And Filter.CheckBox9.Checked = True And Filter.TextBox9.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox9.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox9.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox10.Visible And Filter.CheckBox10.Checked = True And Filter.TextBox10.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox10.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox10.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox11.Visible And Filter.CheckBox11.Checked = True And Filter.TextBox11.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox11.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox11.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox12.Visible And Filter.CheckBox12.Checked = True And Filter.TextBox12.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox12.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox12.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox13.Visible And Filter.CheckBox13.Checked = True And Filter.TextBox13.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox13.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox13.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox14.Visible And Filter.CheckBox14.Checked = True And Filter.TextBox14.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox14.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox14.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox15.Visible And Filter.CheckBox15.Checked = True And Filter.TextBox15.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox15.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox15.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox16.Visible And Filter.CheckBox16.Checked = True And Filter.TextBox16.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox16.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox16.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox17.Visible And Filter.CheckBox17.Checked = True And Filter.TextBox17.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox17.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox17.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox18.Visible And Filter.CheckBox18.Checked = True And Filter.TextBox18.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox18.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox18.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox19.Visible And Filter.CheckBox19.Checked = True And Filter.TextBox19.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox19.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox19.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox20.Visible And Filter.CheckBox20.Checked = True And Filter.TextBox20.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox20.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox20.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox21.Visible And Filter.CheckBox21.Checked = True And Filter.TextBox21.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox21.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox21.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox22.Visible And Filter.CheckBox22.Checked = True And Filter.TextBox22.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox22.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox22.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox23.Visible And Filter.CheckBox23.Checked = True And Filter.TextBox23.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox23.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox23.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox24.Visible And Filter.CheckBox24.Checked = True And Filter.TextBox24.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox24.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox24.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        If Filter.TextBox25.Visible And Filter.CheckBox25.Checked = True And Filter.TextBox25.Text <> "" Then
            ReDim Preserve Gfilter(ff_zeilen_anz)
            Gfilter(ff_zeilen_anz) = Filter.TextBox25.Text
            filter_aktiv(ff_zeilen_anz) = Filter.CheckBox25.Checked
            ff_zeilen_anz = ff_zeilen_anz + 1
        End If
        'find all lines where filters apply
        If TextBox1.Text <> "" Then
            ' RichTextBox1 and TextBox2 share the same rectangle (see the Resize handler), so only
            ' one of them is visible at a time. RichTextBox1 is shown before it is coloured, so
            ' that its window exists and keeps the colours.
            TextBox2.Visible = False
            RichTextBox1.Visible = True
            'get lines of text into array
            RichTextBox1.Text = TextBox1.Text.Replace(vbCrLf, vbLf)

            ' The array grows by one element per line, and the first line fills the element
            ' allocated here, so n lines give n elements.
            Dim lines(0) As String
            Dim index1 = 0
            Dim line_start = 0
            Dim line_end As Integer
            ' Each element of TextBox1.Lines is one line without its line break, which is what the
            ' offset arithmetic below assumes.
            For Each line1 As String In TextBox1.Lines
                If index1 = 0 Then
                    lines(index1) = line1
                    index1 = index1 + 1
                Else
                    ReDim Preserve lines(index1)
                    lines(index1) = line1
                    index1 = index1 + 1
                End If
            Next
            For index1 = 0 To lines.GetUpperBound(0)    'for each line
                If index1 > 0 Then
                    ' RichTextBox1 got the text with each line break as a single "\n" (Mono's
                    ' RichTextBox would keep "\r\n" as two). So one character is added per break,
                    ' not two. For lines "ab", "cde" and "f" the start offsets come out as 0, 3 and 7.
                    line_start = line_start + lines(index1 - 1).Length + 1   'skips newlines
                End If
                ' Line "cde" starting at 3 ends at 6, and the selection below then covers 3
                ' characters.
                line_end = line_start + lines(index1).Length

                include_line = False
                For index3 = 0 To Gfilter.GetUpperBound(0)
                    If filter_aktiv(index3) = True And Gfilter(index3) <> "" Then  'check only filters that are activated

                        If Filter.RadioButton1.Checked = True Then
                            If lines(index1).IndexOf(Gfilter(index3)) > -1 Then
                                include_line = True
                                Exit For
                            End If
                        Else    'regex
                            Dim reg As Regex
                            Try
                                ' The pattern is compiled again for each line. An invalid pattern
                                ' ends the handler at the first line that reaches it, and lines
                                ' coloured before that stay red.
                                reg = New Regex(Gfilter(index3))
                            Catch ex As ArgumentException
                                MessageBox.Show("Ungültiger regulärer Ausdruck. Original Error: " & ex.Message)
                                Exit Sub
                            End Try
                            Dim mat As Match = reg.Match(lines(index1))
                            If mat.Success Then
                                include_line = True
                                Exit For
                            End If
                        End If
                    End If
                Next
                ' RichTextBox1.Text was reassigned above, which drops earlier colouring, so lines
                ' that do not match show in the default colour.
                If include_line = True Then
                    ' For the line "cde" from the example above, start 3 and length 3 select
                    ' exactly its characters; the line break is not coloured. When the loop ends,
                    ' the selection stays on the last matching line.
                    RichTextBox1.Select(line_start, line_end - line_start)
                    RichTextBox1.SelectionColor = Color.Red
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same key rules as the handlers of TextBox1 and TextBox2: the coloured view can be scrolled
    ''' and copied with Ctrl+C, but typing cannot change it.
    ''' </summary>
    Private Sub RichTextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RichTextBox1.KeyDown
        If CBool(e.Modifiers And Keys.Alt) Then
            e.SuppressKeyPress = True
        ElseIf e.KeyCode = Keys.Left Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Down Then
            e.SuppressKeyPress = False
        ElseIf CBool(e.Modifiers And Keys.Control) And e.KeyCode = Keys.C Then
            e.SuppressKeyPress = False
        ElseIf CBool(e.Modifiers And Keys.Control) And (e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown) Then
            e.SuppressKeyPress = False
        Else
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Loads settings from an ini file the user picks in the %APPDATA% folder. Unlike Load, it
    ''' clears the current filters first and ignores the stored window bounds. The stored path,
    ''' radio states, dialog filter index and filters are applied with the same positional rules. If
    ''' the folder does not exist yet, the menu item does nothing. Any error while reading or
    ''' converting is swallowed, and the settings applied before it stay.
    ''' </summary>
    Private Sub IniDateiLadenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IniDateiLadenToolStripMenuItem.Click
        Dim appdata_dir As String = Environment.ExpandEnvironmentVariables("%APPDATA%") 'gets the roaming directory for the user
        Dim folder_name As String = appdata_dir & "\logFileAnalyzer"

        Dim dir As New System.IO.DirectoryInfo(folder_name)
        ' The folder is created only by Button2 and the save menu item, so before the first save
        ' there is nothing to pick.
        If dir.Exists Then
            OpenFileDialog1.InitialDirectory = folder_name
            ' OpenFileDialog1 is shared with Button3, which sets Filter, FilterIndex and
            ' InitialDirectory again before its own use, so these ini-only settings do not carry
            ' over.
            OpenFileDialog1.Filter = "ini files (*.ini)|*.ini|All files (*.*)|*.*"
            OpenFileDialog1.FilterIndex = 1
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    Dim fInfo As New IO.FileInfo(OpenFileDialog1.FileName)
                    If fInfo.Exists Then
                        ' Same 40-character shortening of the title as in Load.
                        If OpenFileDialog1.FileName.Length <= 40 Then
                            Filter.Text = "Filter: " & OpenFileDialog1.FileName
                        Else
                            Filter.Text = "Filter: ... " & OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - 40)
                        End If

                        'read settings from .ini file

                        Dim line_list() As String = File.ReadAllLines(OpenFileDialog1.FileName)
                        Dim str() As String
                        ' Clearing happens only after ReadAllLines succeeded, so a file that
                        ' cannot be read leaves the current filters untouched. Filter 1 is emptied
                        ' and checked, and delete is called for slots 2 to 25 before any line is
                        ' applied.
                        Filter.TextBox1.Text = ""
                        Filter.CheckBox1.Checked = True
                        For i = 2 To 25
                            delete(i)
                        Next
                        ' Reset so that after the loop Gzeilen_anz equals the number of filter
                        ' lines in the chosen file, as in Load.
                        Gzeilen_anz = 1
                        For i = 0 To line_list.GetUpperBound(0)
                            str = line_list(i).Split(New Char() {vbTab})

                            ' fn takes the stored path, so Button3 opens its dialog at that file
                            ' next time. The file itself is not loaded here.
                            If str(0).IndexOf("Pfad:") = 0 Then   'if unreasonable value in .ini file, than => everything is okay (note: index starts with 0)
                                fn = str(1)
                            ElseIf str(0).IndexOf("Koordinaten:") = 0 Then   'if unreasonable value in .ini file, than => everything is okay (note: index starts with 0)
                                ' leave current settings
                            ElseIf str(0).IndexOf("Suchmodus:") = 0 Then
                                ' A field other than "True" or "False" makes CBool throw, and the
                                ' empty Catch below then ends the load silently.
                                Filter.RadioButton1.Checked = CBool(str(1))
                                Filter.RadioButton2.Checked = CBool(str(2))
                            ElseIf str(0).IndexOf("Filter Modus:") = 0 Then
                                Filter.RadioButton3.Checked = CBool(str(1))
                                Filter.RadioButton4.Checked = CBool(str(2))
                            ElseIf str(0).IndexOf("Filter Index:") = 0 Then
                                Gfilter_index = CInt(str(1))
                            ElseIf i = 2 Then
                                Filter.TextBox1.Text = str(1)
                                Filter.CheckBox1.Checked = CBool(str(2))
                                Gzeilen_anz = 1
                            ElseIf i = 3 Then
                                Filter.TextBox2.Text = str(1)
                                Filter.CheckBox2.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 4 Then
                                Filter.TextBox3.Text = str(1)
                                Filter.CheckBox3.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 5 Then
                                Filter.TextBox4.Text = str(1)
                                Filter.CheckBox4.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 6 Then
                                Filter.TextBox5.Text = str(1)
                                Filter.CheckBox5.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 7 Then
                                Filter.TextBox6.Text = str(1)
                                Filter.CheckBox6.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 8 Then
                                Filter.TextBox7.Text = str(1)
                                Filter.CheckBox7.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 9 Then
                                Filter.TextBox8.Text = str(1)
                                Filter.CheckBox8.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 10 Then
                                Filter.TextBox9.Text = str(1)
                                Filter.CheckBox9.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 11 Then
                                Filter.TextBox10.Text = str(1)
                                Filter.CheckBox10.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 12 Then
                                Filter.TextBox11.Text = str(1)
                                Filter.CheckBox11.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 13 Then
                                Filter.TextBox12.Text = str(1)
                                Filter.CheckBox12.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 14 Then
                                Filter.TextBox13.Text = str(1)
                                Filter.CheckBox13.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 15 Then
                                Filter.TextBox14.Text = str(1)
                                Filter.CheckBox14.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 16 Then
                                Filter.TextBox15.Text = str(1)
                                Filter.CheckBox15.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 17 Then
                                Filter.TextBox16.Text = str(1)
                                Filter.CheckBox16.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 18 Then
                                Filter.TextBox17.Text = str(1)
                                Filter.CheckBox17.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 19 Then
                                Filter.TextBox18.Text = str(1)
                                Filter.CheckBox18.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 20 Then
                                Filter.TextBox19.Text = str(1)
                                Filter.CheckBox19.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 21 Then
                                Filter.TextBox20.Text = str(1)
                                Filter.CheckBox20.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 22 Then
                                Filter.TextBox21.Text = str(1)
                                Filter.CheckBox21.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 23 Then
                                Filter.TextBox22.Text = str(1)
                                Filter.CheckBox22.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 24 Then
                                Filter.TextBox23.Text = str(1)
                                Filter.CheckBox23.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 25 Then
                                Filter.TextBox24.Text = str(1)
                                Filter.CheckBox24.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            ElseIf i = 26 Then
                                Filter.TextBox25.Text = str(1)
                                Filter.CheckBox25.Checked = CBool(str(2))
                                line_visible(i - 1)
                                Gzeilen_anz = i - 1
                            End If
                        Next
                    End If
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the same settings as Button2 to an ini file the user chooses, starting in the
    ''' %APPDATA% folder, which is created if missing. Unlike Button2, it writes even when fn is
    ''' empty, leaving nothing after the tab on the Pfad line, and it closes no window. Errors are
    ''' reported in a message box.
    ''' </summary>
    Private Sub IniDateiSpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IniDateiSpeichernToolStripMenuItem.Click
        Dim appdata_dir As String = Environment.ExpandEnvironmentVariables("%APPDATA%")
        Dim folder_name As String = appdata_dir & "\logFileAnalyzer"
        Try
            Dim dir As New System.IO.DirectoryInfo(folder_name)
            If dir.Exists Then
            Else
                dir.Create()
            End If

            ' Starting in the folder of lfa.ini keeps saved ini files where the load menu item,
            ' which opens there, will look for them.
            SaveFileDialog1.InitialDirectory = folder_name
            SaveFileDialog1.Filter = "ini files (*.ini)|*.ini|All files (*.*)|*.*"
            SaveFileDialog1.FilterIndex = 1
            SaveFileDialog1.RestoreDirectory = True
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' FileInfo.CreateText below creates the file or truncates an existing one.
                Dim fInfo As New IO.FileInfo(SaveFileDialog1.FileName)

                '**********************************************************************************
                'Main info
                Dim sw As StreamWriter = fInfo.CreateText()
                ' Line order matters: the Pfad and Koordinaten lines must stay first, so the
                ' filter lines start at index 2, where both readers expect filter 1.
                sw.WriteLine("Pfad:" & vbTab & fn)
                sw.WriteLine("Koordinaten:" & vbTab & Me.Location.X & vbTab & Me.Location.Y & vbTab & Me.Width & vbTab & Me.Height)
                If Filter.TextBox1.Text <> "" Then
                    sw.WriteLine("Filter1:" & vbTab & Filter.TextBox1.Text & vbTab & Filter.CheckBox1.Checked)
                End If
                ' Same rule as in Button2: filter 1 needs only text, the others also a visible
                ' box. Blank slots are skipped, and later filters move up one slot each when read
                ' back.
                If Filter.TextBox2.Text <> "" And Filter.TextBox2.Visible = True Then
                    sw.WriteLine("Filter2:" & vbTab & Filter.TextBox2.Text & vbTab & Filter.CheckBox2.Checked)
                End If
                If Filter.TextBox3.Text <> "" And Filter.TextBox3.Visible = True Then
                    sw.WriteLine("Filter3:" & vbTab & Filter.TextBox3.Text & vbTab & Filter.CheckBox3.Checked)
                End If
                If Filter.TextBox4.Text <> "" And Filter.TextBox4.Visible = True Then
                    sw.WriteLine("Filter4:" & vbTab & Filter.TextBox4.Text & vbTab & Filter.CheckBox4.Checked)
                End If
                If Filter.TextBox5.Text <> "" And Filter.TextBox5.Visible = True Then
                    sw.WriteLine("Filter5:" & vbTab & Filter.TextBox5.Text & vbTab & Filter.CheckBox5.Checked)
                End If
                If Filter.TextBox6.Text <> "" And Filter.TextBox6.Visible = True Then
                    sw.WriteLine("Filter6:" & vbTab & Filter.TextBox6.Text & vbTab & Filter.CheckBox6.Checked)
                End If
                If Filter.TextBox7.Text <> "" And Filter.TextBox7.Visible = True Then
                    sw.WriteLine("Filter7:" & vbTab & Filter.TextBox7.Text & vbTab & Filter.CheckBox7.Checked)
                End If
                If Filter.TextBox8.Text <> "" And Filter.TextBox8.Visible = True Then
                    sw.WriteLine("Filter8:" & vbTab & Filter.TextBox8.Text & vbTab & Filter.CheckBox8.Checked)
                End If
                If Filter.TextBox9.Text <> "" And Filter.TextBox9.Visible = True Then
                    sw.WriteLine("Filter9:" & vbTab & Filter.TextBox9.Text & vbTab & Filter.CheckBox9.Checked)
                End If
                If Filter.TextBox10.Text <> "" And Filter.TextBox10.Visible = True Then
                    sw.WriteLine("Filter10:" & vbTab & Filter.TextBox10.Text & vbTab & Filter.CheckBox10.Checked)
                End If
                If Filter.TextBox11.Text <> "" And Filter.TextBox11.Visible = True Then
                    sw.WriteLine("Filter11:" & vbTab & Filter.TextBox11.Text & vbTab & Filter.CheckBox11.Checked)
                End If
                If Filter.TextBox12.Text <> "" And Filter.TextBox12.Visible = True Then
                    sw.WriteLine("Filter12:" & vbTab & Filter.TextBox12.Text & vbTab & Filter.CheckBox12.Checked)
                End If
                If Filter.TextBox13.Text <> "" And Filter.TextBox13.Visible = True Then
                    sw.WriteLine("Filter13:" & vbTab & Filter.TextBox13.Text & vbTab & Filter.CheckBox13.Checked)
                End If
                If Filter.TextBox14.Text <> "" And Filter.TextBox14.Visible = True Then
                    sw.WriteLine("Filter14:" & vbTab & Filter.TextBox14.Text & vbTab & Filter.CheckBox14.Checked)
                End If
                If Filter.TextBox15.Text <> "" And Filter.TextBox15.Visible = True Then
                    sw.WriteLine("Filter15:" & vbTab & Filter.TextBox15.Text & vbTab & Filter.CheckBox15.Checked)
                End If
                If Filter.TextBox16.Text <> "" And Filter.TextBox16.Visible = True Then
                    sw.WriteLine("Filter16:" & vbTab & Filter.TextBox16.Text & vbTab & Filter.CheckBox16.Checked)
                End If
                If Filter.TextBox17.Text <> "" And Filter.TextBox17.Visible = True Then
                    sw.WriteLine("Filter17:" & vbTab & Filter.TextBox17.Text & vbTab & Filter.CheckBox17.Checked)
                End If
                If Filter.TextBox18.Text <> "" And Filter.TextBox18.Visible = True Then
                    sw.WriteLine("Filter18:" & vbTab & Filter.TextBox18.Text & vbTab & Filter.CheckBox18.Checked)
                End If
                If Filter.TextBox19.Text <> "" And Filter.TextBox19.Visible = True Then
                    sw.WriteLine("Filter19:" & vbTab & Filter.TextBox19.Text & vbTab & Filter.CheckBox19.Checked)
                End If
                If Filter.TextBox20.Text <> "" And Filter.TextBox20.Visible = True Then
                    sw.WriteLine("Filter20:" & vbTab & Filter.TextBox20.Text & vbTab & Filter.CheckBox20.Checked)
                End If
                If Filter.TextBox21.Text <> "" And Filter.TextBox21.Visible = True Then
                    sw.WriteLine("Filter21:" & vbTab & Filter.TextBox21.Text & vbTab & Filter.CheckBox21.Checked)
                End If
                If Filter.TextBox22.Text <> "" And Filter.TextBox22.Visible = True Then
                    sw.WriteLine("Filter22:" & vbTab & Filter.TextBox22.Text & vbTab & Filter.CheckBox22.Checked)
                End If
                If Filter.TextBox23.Text <> "" And Filter.TextBox23.Visible = True Then
                    sw.WriteLine("Filter23:" & vbTab & Filter.TextBox23.Text & vbTab & Filter.CheckBox23.Checked)
                End If
                If Filter.TextBox24.Text <> "" And Filter.TextBox24.Visible = True Then
                    sw.WriteLine("Filter24:" & vbTab & Filter.TextBox24.Text & vbTab & Filter.CheckBox24.Checked)
                End If
                If Filter.TextBox25.Text <> "" And Filter.TextBox25.Visible = True Then
                    sw.WriteLine("Filter25:" & vbTab & Filter.TextBox25.Text & vbTab & Filter.CheckBox25.Checked)
                End If
                ' These labelled lines follow the filters. The readers find them by label, so
                ' their position in the file does not affect how they are read.
                sw.WriteLine("Suchmodus:" & vbTab & Filter.RadioButton1.Checked & vbTab & Filter.RadioButton2.Checked)
                sw.WriteLine("Filter Modus:" & vbTab & Filter.RadioButton3.Checked & vbTab & Filter.RadioButton4.Checked)
                sw.WriteLine("Filter Index:" & vbTab & Gfilter_index)
                '**********************************************************************************
                ' Write to the file
                sw.Flush()
                ' Close the file
                sw.Close()
            End If
        Catch ex As Exception
            ' Reports errors from creating the folder, opening the file or writing it.
            MessageBox.Show("Kann das file nicht schreiben. Original Error: " & ex.Message)
        End Try

    End Sub
End Class
