''' <summary>
''' Holds program-wide shared fields and two routines that show or remove the optional filter rows
''' on the Filter form reached through logFileAnalyzer.Filter. A row number n from 2 to 25 maps to
''' TextBoxn, CheckBoxn and the buttons numbered 2n-1 and 2n, except row 25, which has only
''' Button49. line_visible shows a row and, from row 9 up, places it 26 pixels below the row before
''' it, so rows have to be shown in ascending order for the stack to line up. delete clears a row's
''' text and hides it again, and both routines ignore any other row number.
''' </summary>
Module Module1
    ''' <summary>
    ''' Declared with upper bound 0, so it starts as a one-element array whose single entry is
    ''' Nothing. A caller that needs more slots has to ReDim it, and a ReDim without Preserve drops
    ''' what was stored. As a Public module field it is one copy shared by every form and module of
    ''' the program.
    ''' </summary>
    Public ar_inhalt(0) As String
    ''' <summary>
    ''' Starts at 0, the Integer default, until other code assigns it; neither routine in this
    ''' module reads or writes it.
    ''' </summary>
    Public Gzeilen_anz As Integer
    ''' <summary>
    ''' Same shape as ar_inhalt: one slot, initially Nothing, and reading or writing index 1 or
    ''' higher throws IndexOutOfRangeException until it is resized with ReDim. Neither routine below
    ''' touches it, so its contents depend only on the code that fills it.
    ''' </summary>
    Public Gfilter(0) As String
    ''' <summary>
    ''' The 1-based FilterIndex of Datei laden's open dialog, kept in lfa.ini as "Filter Index". It
    ''' starts at 2, the dialog's "log files (*.log)" entry.
    ''' </summary>
    Public Gfilter_index As Integer = 2


    ''' <summary>
    ''' Makes filter row zeile visible on the Filter form by picking its controls by name. Row n
    ''' shows TextBoxn, CheckBoxn, Button(2n-1) and Button(2n), so row 7 shows TextBox7, CheckBox7,
    ''' Button13 and Button14. Rows 2 to 8 only change visibility and keep the positions they
    ''' already have, while rows 9 to 25 are also moved. Values below 2 or above 25 fall through
    ''' every branch and change nothing, so row 1 is never affected here.
    ''' </summary>
    Sub line_visible(zeile As Integer)
        If zeile = 2 Then
            ' Row 2 is the first row this chain handles, and its four controls only become
            ' visible; their position is whatever they had before.
            logFileAnalyzer.Filter.TextBox2.Visible = True
            logFileAnalyzer.Filter.CheckBox2.Visible = True
            logFileAnalyzer.Filter.Button3.Visible = True
            logFileAnalyzer.Filter.Button4.Visible = True
        ElseIf zeile = 3 Then
            logFileAnalyzer.Filter.TextBox3.Visible = True
            logFileAnalyzer.Filter.CheckBox3.Visible = True
            logFileAnalyzer.Filter.Button5.Visible = True
            logFileAnalyzer.Filter.Button6.Visible = True
        ElseIf zeile = 4 Then
            logFileAnalyzer.Filter.TextBox4.Visible = True
            logFileAnalyzer.Filter.CheckBox4.Visible = True
            logFileAnalyzer.Filter.Button7.Visible = True
            logFileAnalyzer.Filter.Button8.Visible = True
        ElseIf zeile = 5 Then
            logFileAnalyzer.Filter.TextBox5.Visible = True
            logFileAnalyzer.Filter.CheckBox5.Visible = True
            logFileAnalyzer.Filter.Button9.Visible = True
            logFileAnalyzer.Filter.Button10.Visible = True
        ElseIf zeile = 6 Then
            logFileAnalyzer.Filter.TextBox6.Visible = True
            logFileAnalyzer.Filter.CheckBox6.Visible = True
            logFileAnalyzer.Filter.Button11.Visible = True
            logFileAnalyzer.Filter.Button12.Visible = True
        ElseIf zeile = 7 Then
            logFileAnalyzer.Filter.TextBox7.Visible = True
            logFileAnalyzer.Filter.CheckBox7.Visible = True
            logFileAnalyzer.Filter.Button13.Visible = True
            logFileAnalyzer.Filter.Button14.Visible = True
        ElseIf zeile = 8 Then
            ' Row 8 is the last row that is not repositioned, so its current locations are the
            ' anchor that row 9 is measured from.
            logFileAnalyzer.Filter.TextBox8.Visible = True
            logFileAnalyzer.Filter.CheckBox8.Visible = True
            logFileAnalyzer.Filter.Button15.Visible = True
            logFileAnalyzer.Filter.Button16.Visible = True
        ElseIf zeile = 9 Then
            ' From this branch on, each branch also sets Location, so these rows are stacked
            ' relative to the row above instead of keeping their own positions.
            logFileAnalyzer.Filter.TextBox9.Visible = True
            logFileAnalyzer.Filter.CheckBox9.Visible = True
            logFileAnalyzer.Filter.Button17.Visible = True
            logFileAnalyzer.Filter.Button18.Visible = True
            ' Each control gets a fixed X (11 for the text box, 298 for the check box, 319 and 349
            ' for the two buttons) and the Y of the matching control in row 8 plus 26. For
            ' example, if TextBox8 sits at Y = 200, TextBox9 moves to Y = 226. Only row 8's Y is
            ' read, so moving row 8 sideways does not shift these controls horizontally.
            logFileAnalyzer.Filter.TextBox9.Location = New System.Drawing.Point(11, logFileAnalyzer.Filter.TextBox8.Location.Y + 26)
            logFileAnalyzer.Filter.CheckBox9.Location = New System.Drawing.Point(298, logFileAnalyzer.Filter.CheckBox8.Location.Y + 26)
            ' Button17 is lined up under Button15, the first button of row 8, and Button18 under
            ' Button16, following the 2n-1 / 2n numbering of the two rows.
            logFileAnalyzer.Filter.Button17.Location = New System.Drawing.Point(319, logFileAnalyzer.Filter.Button15.Location.Y + 26)
            logFileAnalyzer.Filter.Button18.Location = New System.Drawing.Point(349, logFileAnalyzer.Filter.Button16.Location.Y + 26)

        ElseIf zeile = 10 Then
            logFileAnalyzer.Filter.TextBox10.Visible = True
            logFileAnalyzer.Filter.CheckBox10.Visible = True
            logFileAnalyzer.Filter.Button19.Visible = True
            logFileAnalyzer.Filter.Button20.Visible = True
            ' Row 10 is measured from row 9's current Location, which the zeile = 9 branch sets
            ' only if it has already run. If row 10 is shown first, it lands 26 pixels below row
            ' 9's designer position. Showing rows 9 and then 10 with TextBox8 at Y = 200 gives Y =
            ' 226 and then Y = 252.
            logFileAnalyzer.Filter.TextBox10.Location = New System.Drawing.Point(11, logFileAnalyzer.Filter.TextBox9.Location.Y + 26)
            logFileAnalyzer.Filter.CheckBox10.Location = New System.Drawing.Point(298, logFileAnalyzer.Filter.CheckBox9.Location.Y + 26)
            logFileAnalyzer.Filter.Button19.Location = New System.Drawing.Point(319, logFileAnalyzer.Filter.Button17.Location.Y + 26)
            logFileAnalyzer.Filter.Button20.Location = New System.Drawing.Point(349, logFileAnalyzer.Filter.Button18.Location.Y + 26)
        ElseIf zeile = 11 Then
            logFileAnalyzer.Filter.TextBox11.Visible = True
            logFileAnalyzer.Filter.CheckBox11.Visible = True
            logFileAnalyzer.Filter.Button21.Visible = True
            logFileAnalyzer.Filter.Button22.Visible = True
            ' After rows 9, 10 and 11 are shown in order with TextBox8 at Y = 200, TextBox11 ends
            ' at 200 + 3 × 26 = 278. In general, row n lands at row 8's Y plus (n − 8) × 26 when
            ' every row between them was shown in order.
            logFileAnalyzer.Filter.TextBox11.Location = New System.Drawing.Point(11, logFileAnalyzer.Filter.TextBox10.Location.Y + 26)
            logFileAnalyzer.Filter.CheckBox11.Location = New System.Drawing.Point(298, logFileAnalyzer.Filter.CheckBox10.Location.Y + 26)
            logFileAnalyzer.Filter.Button21.Location = New System.Drawing.Point(319, logFileAnalyzer.Filter.Button19.Location.Y + 26)
            logFileAnalyzer.Filter.Button22.Location = New System.Drawing.Point(349, logFileAnalyzer.Filter.Button20.Location.Y + 26)
        ElseIf zeile = 12 Then
            logFileAnalyzer.Filter.TextBox12.Visible = True
            logFileAnalyzer.Filter.CheckBox12.Visible = True
            logFileAnalyzer.Filter.Button23.Visible = True
            logFileAnalyzer.Filter.Button24.Visible = True
            logFileAnalyzer.Filter.TextBox12.Location = New System.Drawing.Point(11, logFileAnalyzer.Filter.TextBox11.Location.Y + 26)
            logFileAnalyzer.Filter.CheckBox12.Location = New System.Drawing.Point(298, logFileAnalyzer.Filter.CheckBox11.Location.Y + 26)
            logFileAnalyzer.Filter.Button23.Location = New System.Drawing.Point(319, logFileAnalyzer.Filter.Button21.Location.Y + 26)
            logFileAnalyzer.Filter.Button24.Location = New System.Drawing.Point(349, logFileAnalyzer.Filter.Button22.Location.Y + 26)
        ElseIf zeile = 13 Then
            logFileAnalyzer.Filter.TextBox13.Visible = True
            logFileAnalyzer.Filter.CheckBox13.Visible = True
            logFileAnalyzer.Filter.Button25.Visible = True
            logFileAnalyzer.Filter.Button26.Visible = True
            logFileAnalyzer.Filter.TextBox13.Location = New System.Drawing.Point(11, logFileAnalyzer.Filter.TextBox12.Location.Y + 26)
            logFileAnalyzer.Filter.CheckBox13.Location = New System.Drawing.Point(298, logFileAnalyzer.Filter.CheckBox12.Location.Y + 26)
            logFileAnalyzer.Filter.Button25.Location = New System.Drawing.Point(319, logFileAnalyzer.Filter.Button23.Location.Y + 26)
            logFileAnalyzer.Filter.Button26.Location = New System.Drawing.Point(349, logFileAnalyzer.Filter.Button24.Location.Y + 26)
        ElseIf zeile = 14 Then
            logFileAnalyzer.Filter.TextBox14.Visible = True
            logFileAnalyzer.Filter.CheckBox14.Visible = True
            logFileAnalyzer.Filter.Button27.Visible = True
            logFileAnalyzer.Filter.Button28.Visible = True
            logFileAnalyzer.Filter.TextBox14.Location = New System.Drawing.Point(11, logFileAnalyzer.Filter.TextBox13.Location.Y + 26)
            logFileAnalyzer.Filter.CheckBox14.Location = New System.Drawing.Point(298, logFileAnalyzer.Filter.CheckBox13.Location.Y + 26)
            logFileAnalyzer.Filter.Button27.Location = New System.Drawing.Point(319, logFileAnalyzer.Filter.Button25.Location.Y + 26)
            logFileAnalyzer.Filter.Button28.Location = New System.Drawing.Point(349, logFileAnalyzer.Filter.Button26.Location.Y + 26)
        ElseIf zeile = 15 Then
            logFileAnalyzer.Filter.TextBox15.Visible = True
            logFileAnalyzer.Filter.CheckBox15.Visible = True
            logFileAnalyzer.Filter.Button29.Visible = True
            logFileAnalyzer.Filter.Button30.Visible = True
            logFileAnalyzer.Filter.TextBox15.Location = New System.Drawing.Point(11, logFileAnalyzer.Filter.TextBox14.Location.Y + 26)
            logFileAnalyzer.Filter.CheckBox15.Location = New System.Drawing.Point(298, logFileAnalyzer.Filter.CheckBox14.Location.Y + 26)
            logFileAnalyzer.Filter.Button29.Location = New System.Drawing.Point(319, logFileAnalyzer.Filter.Button27.Location.Y + 26)
            logFileAnalyzer.Filter.Button30.Location = New System.Drawing.Point(349, logFileAnalyzer.Filter.Button28.Location.Y + 26)
        ElseIf zeile = 16 Then
            logFileAnalyzer.Filter.TextBox16.Visible = True
            logFileAnalyzer.Filter.CheckBox16.Visible = True
            logFileAnalyzer.Filter.Button31.Visible = True
            logFileAnalyzer.Filter.Button32.Visible = True
            logFileAnalyzer.Filter.TextBox16.Location = New System.Drawing.Point(11, logFileAnalyzer.Filter.TextBox15.Location.Y + 26)
            logFileAnalyzer.Filter.CheckBox16.Location = New System.Drawing.Point(298, logFileAnalyzer.Filter.CheckBox15.Location.Y + 26)
            logFileAnalyzer.Filter.Button31.Location = New System.Drawing.Point(319, logFileAnalyzer.Filter.Button29.Location.Y + 26)
            logFileAnalyzer.Filter.Button32.Location = New System.Drawing.Point(349, logFileAnalyzer.Filter.Button30.Location.Y + 26)
        ElseIf zeile = 17 Then
            logFileAnalyzer.Filter.TextBox17.Visible = True
            logFileAnalyzer.Filter.CheckBox17.Visible = True
            logFileAnalyzer.Filter.Button33.Visible = True
            logFileAnalyzer.Filter.Button34.Visible = True
            logFileAnalyzer.Filter.TextBox17.Location = New System.Drawing.Point(11, logFileAnalyzer.Filter.TextBox16.Location.Y + 26)
            logFileAnalyzer.Filter.CheckBox17.Location = New System.Drawing.Point(298, logFileAnalyzer.Filter.CheckBox16.Location.Y + 26)
            logFileAnalyzer.Filter.Button33.Location = New System.Drawing.Point(319, logFileAnalyzer.Filter.Button31.Location.Y + 26)
            logFileAnalyzer.Filter.Button34.Location = New System.Drawing.Point(349, logFileAnalyzer.Filter.Button32.Location.Y + 26)
        ElseIf zeile = 18 Then
            logFileAnalyzer.Filter.TextBox18.Visible = True
            logFileAnalyzer.Filter.CheckBox18.Visible = True
            logFileAnalyzer.Filter.Button35.Visible = True
            logFileAnalyzer.Filter.Button36.Visible = True
            logFileAnalyzer.Filter.TextBox18.Location = New System.Drawing.Point(11, logFileAnalyzer.Filter.TextBox17.Location.Y + 26)
            ' With the rows shown in order and CheckBox8 at Y = 202, CheckBox18 ends at 202 + 10 ×
            ' 26 = 462. Each column is stacked from its own control in row 8, so a different
            ' starting Y per column is kept all the way down.
            logFileAnalyzer.Filter.CheckBox18.Location = New System.Drawing.Point(298, logFileAnalyzer.Filter.CheckBox17.Location.Y + 26)
            logFileAnalyzer.Filter.Button35.Location = New System.Drawing.Point(319, logFileAnalyzer.Filter.Button33.Location.Y + 26)
            logFileAnalyzer.Filter.Button36.Location = New System.Drawing.Point(349, logFileAnalyzer.Filter.Button34.Location.Y + 26)
        ElseIf zeile = 19 Then
            logFileAnalyzer.Filter.TextBox19.Visible = True
            logFileAnalyzer.Filter.CheckBox19.Visible = True
            logFileAnalyzer.Filter.Button37.Visible = True
            logFileAnalyzer.Filter.Button38.Visible = True
            logFileAnalyzer.Filter.TextBox19.Location = New System.Drawing.Point(11, logFileAnalyzer.Filter.TextBox18.Location.Y + 26)
            logFileAnalyzer.Filter.CheckBox19.Location = New System.Drawing.Point(298, logFileAnalyzer.Filter.CheckBox18.Location.Y + 26)
            logFileAnalyzer.Filter.Button37.Location = New System.Drawing.Point(319, logFileAnalyzer.Filter.Button35.Location.Y + 26)
            logFileAnalyzer.Filter.Button38.Location = New System.Drawing.Point(349, logFileAnalyzer.Filter.Button36.Location.Y + 26)
        ElseIf zeile = 20 Then
            logFileAnalyzer.Filter.TextBox20.Visible = True
            logFileAnalyzer.Filter.CheckBox20.Visible = True
            logFileAnalyzer.Filter.Button39.Visible = True
            logFileAnalyzer.Filter.Button40.Visible = True
            ' By the same rule, row 20 sits 12 × 26 = 312 pixels below row 8, for example at Y =
            ' 512 when TextBox8 is at Y = 200.
            logFileAnalyzer.Filter.TextBox20.Location = New System.Drawing.Point(11, logFileAnalyzer.Filter.TextBox19.Location.Y + 26)
            logFileAnalyzer.Filter.CheckBox20.Location = New System.Drawing.Point(298, logFileAnalyzer.Filter.CheckBox19.Location.Y + 26)
            logFileAnalyzer.Filter.Button39.Location = New System.Drawing.Point(319, logFileAnalyzer.Filter.Button37.Location.Y + 26)
            logFileAnalyzer.Filter.Button40.Location = New System.Drawing.Point(349, logFileAnalyzer.Filter.Button38.Location.Y + 26)
        ElseIf zeile = 21 Then
            logFileAnalyzer.Filter.TextBox21.Visible = True
            logFileAnalyzer.Filter.CheckBox21.Visible = True
            logFileAnalyzer.Filter.Button41.Visible = True
            logFileAnalyzer.Filter.Button42.Visible = True
            logFileAnalyzer.Filter.TextBox21.Location = New System.Drawing.Point(11, logFileAnalyzer.Filter.TextBox20.Location.Y + 26)
            logFileAnalyzer.Filter.CheckBox21.Location = New System.Drawing.Point(298, logFileAnalyzer.Filter.CheckBox20.Location.Y + 26)
            logFileAnalyzer.Filter.Button41.Location = New System.Drawing.Point(319, logFileAnalyzer.Filter.Button39.Location.Y + 26)
            logFileAnalyzer.Filter.Button42.Location = New System.Drawing.Point(349, logFileAnalyzer.Filter.Button40.Location.Y + 26)
        ElseIf zeile = 22 Then
            logFileAnalyzer.Filter.TextBox22.Visible = True
            logFileAnalyzer.Filter.CheckBox22.Visible = True
            logFileAnalyzer.Filter.Button43.Visible = True
            logFileAnalyzer.Filter.Button44.Visible = True
            logFileAnalyzer.Filter.TextBox22.Location = New System.Drawing.Point(11, logFileAnalyzer.Filter.TextBox21.Location.Y + 26)
            logFileAnalyzer.Filter.CheckBox22.Location = New System.Drawing.Point(298, logFileAnalyzer.Filter.CheckBox21.Location.Y + 26)
            ' Each stacked branch reads only the row directly above it. If row 22 is shown before
            ' row 21 has ever been shown, it is placed relative to row 21's designer location, and
            ' a later call for row 21 does not move row 22.
            logFileAnalyzer.Filter.Button43.Location = New System.Drawing.Point(319, logFileAnalyzer.Filter.Button41.Location.Y + 26)
            logFileAnalyzer.Filter.Button44.Location = New System.Drawing.Point(349, logFileAnalyzer.Filter.Button42.Location.Y + 26)
        ElseIf zeile = 23 Then
            logFileAnalyzer.Filter.TextBox23.Visible = True
            logFileAnalyzer.Filter.CheckBox23.Visible = True
            logFileAnalyzer.Filter.Button45.Visible = True
            logFileAnalyzer.Filter.Button46.Visible = True
            logFileAnalyzer.Filter.TextBox23.Location = New System.Drawing.Point(11, logFileAnalyzer.Filter.TextBox22.Location.Y + 26)
            logFileAnalyzer.Filter.CheckBox23.Location = New System.Drawing.Point(298, logFileAnalyzer.Filter.CheckBox22.Location.Y + 26)
            logFileAnalyzer.Filter.Button45.Location = New System.Drawing.Point(319, logFileAnalyzer.Filter.Button43.Location.Y + 26)
            logFileAnalyzer.Filter.Button46.Location = New System.Drawing.Point(349, logFileAnalyzer.Filter.Button44.Location.Y + 26)
        ElseIf zeile = 24 Then
            logFileAnalyzer.Filter.TextBox24.Visible = True
            logFileAnalyzer.Filter.CheckBox24.Visible = True
            logFileAnalyzer.Filter.Button47.Visible = True
            logFileAnalyzer.Filter.Button48.Visible = True
            logFileAnalyzer.Filter.TextBox24.Location = New System.Drawing.Point(11, logFileAnalyzer.Filter.TextBox23.Location.Y + 26)
            logFileAnalyzer.Filter.CheckBox24.Location = New System.Drawing.Point(298, logFileAnalyzer.Filter.CheckBox23.Location.Y + 26)
            logFileAnalyzer.Filter.Button47.Location = New System.Drawing.Point(319, logFileAnalyzer.Filter.Button45.Location.Y + 26)
            logFileAnalyzer.Filter.Button48.Location = New System.Drawing.Point(349, logFileAnalyzer.Filter.Button46.Location.Y + 26)
        ElseIf zeile = 25 Then
            ' Row 25 breaks the pairing: only TextBox25, CheckBox25 and Button49 are shown, and no
            ' fourth control is touched.
            logFileAnalyzer.Filter.TextBox25.Visible = True
            logFileAnalyzer.Filter.CheckBox25.Visible = True
            logFileAnalyzer.Filter.Button49.Visible = True
            ' Placed like the other stacked rows. With all rows shown in order and TextBox8 at Y =
            ' 200, TextBox25 ends at 200 + 17 × 26 = 642.
            logFileAnalyzer.Filter.TextBox25.Location = New System.Drawing.Point(11, logFileAnalyzer.Filter.TextBox24.Location.Y + 26)
            logFileAnalyzer.Filter.CheckBox25.Location = New System.Drawing.Point(298, logFileAnalyzer.Filter.CheckBox24.Location.Y + 26)
            ' Button49 is aligned with Button47, the first button of row 24, and no control in
            ' this row takes the X of 349.
            logFileAnalyzer.Filter.Button49.Location = New System.Drawing.Point(319, logFileAnalyzer.Filter.Button47.Location.Y + 26)
        End If


    End Sub
    ''' <summary>
    ''' Hides filter row zeile and empties its text box, reversing line_visible for rows 2 to 25
    ''' with the same name mapping: row n covers TextBoxn, CheckBoxn, Button(2n-1) and Button(2n),
    ''' and row 25 covers only Button49. Locations stay where line_visible put them, and the check
    ''' box's Checked state is not reset. A row that is shown again therefore keeps its old tick but
    ''' starts with an empty text box. Any other value, including 1, does nothing.
    ''' </summary>
    Sub delete(zeile As Integer)

        If zeile = 2 Then
            ' The text is cleared before the row is hidden, so code that later reads the text
            ' boxes gets an empty string for a removed row instead of the value it had while
            ' visible.
            logFileAnalyzer.Filter.TextBox2.Text = ""
            logFileAnalyzer.Filter.TextBox2.Visible = False
            logFileAnalyzer.Filter.CheckBox2.Visible = False
            logFileAnalyzer.Filter.Button3.Visible = False
            logFileAnalyzer.Filter.Button4.Visible = False
        ElseIf zeile = 3 Then
            logFileAnalyzer.Filter.TextBox3.Text = ""
            logFileAnalyzer.Filter.TextBox3.Visible = False
            logFileAnalyzer.Filter.CheckBox3.Visible = False
            logFileAnalyzer.Filter.Button5.Visible = False
            logFileAnalyzer.Filter.Button6.Visible = False
        ElseIf zeile = 4 Then
            logFileAnalyzer.Filter.TextBox4.Text = ""
            logFileAnalyzer.Filter.TextBox4.Visible = False
            logFileAnalyzer.Filter.CheckBox4.Visible = False
            logFileAnalyzer.Filter.Button7.Visible = False
            logFileAnalyzer.Filter.Button8.Visible = False
        ElseIf zeile = 5 Then
            logFileAnalyzer.Filter.TextBox5.Text = ""
            logFileAnalyzer.Filter.TextBox5.Visible = False
            logFileAnalyzer.Filter.CheckBox5.Visible = False
            logFileAnalyzer.Filter.Button9.Visible = False
            logFileAnalyzer.Filter.Button10.Visible = False
        ElseIf zeile = 6 Then
            logFileAnalyzer.Filter.TextBox6.Text = ""
            logFileAnalyzer.Filter.TextBox6.Visible = False
            logFileAnalyzer.Filter.CheckBox6.Visible = False
            logFileAnalyzer.Filter.Button11.Visible = False
            logFileAnalyzer.Filter.Button12.Visible = False
        ElseIf zeile = 7 Then
            logFileAnalyzer.Filter.TextBox7.Text = ""
            logFileAnalyzer.Filter.TextBox7.Visible = False
            logFileAnalyzer.Filter.CheckBox7.Visible = False
            logFileAnalyzer.Filter.Button13.Visible = False
            logFileAnalyzer.Filter.Button14.Visible = False
        ElseIf zeile = 8 Then
            ' Row 8 is hidden in place; rows 9 and up keep the positions computed from it, because
            ' nothing here moves them.
            logFileAnalyzer.Filter.TextBox8.Text = ""
            logFileAnalyzer.Filter.TextBox8.Visible = False
            logFileAnalyzer.Filter.CheckBox8.Visible = False
            logFileAnalyzer.Filter.Button15.Visible = False
            logFileAnalyzer.Filter.Button16.Visible = False
        ElseIf zeile = 9 Then
            ' Rows 9 and up are also hidden without moving. The next line_visible call for the
            ' same row recomputes its Location from the row above, whatever state that row is in
            ' then.
            logFileAnalyzer.Filter.TextBox9.Text = ""
            logFileAnalyzer.Filter.TextBox9.Visible = False
            logFileAnalyzer.Filter.CheckBox9.Visible = False
            logFileAnalyzer.Filter.Button17.Visible = False
            logFileAnalyzer.Filter.Button18.Visible = False
        ElseIf zeile = 10 Then
            logFileAnalyzer.Filter.TextBox10.Text = ""
            logFileAnalyzer.Filter.TextBox10.Visible = False
            logFileAnalyzer.Filter.CheckBox10.Visible = False
            logFileAnalyzer.Filter.Button19.Visible = False
            logFileAnalyzer.Filter.Button20.Visible = False
        ElseIf zeile = 11 Then
            logFileAnalyzer.Filter.TextBox11.Text = ""
            logFileAnalyzer.Filter.TextBox11.Visible = False
            logFileAnalyzer.Filter.CheckBox11.Visible = False
            logFileAnalyzer.Filter.Button21.Visible = False
            logFileAnalyzer.Filter.Button22.Visible = False
        ElseIf zeile = 12 Then
            logFileAnalyzer.Filter.TextBox12.Text = ""
            logFileAnalyzer.Filter.TextBox12.Visible = False
            logFileAnalyzer.Filter.CheckBox12.Visible = False
            logFileAnalyzer.Filter.Button23.Visible = False
            logFileAnalyzer.Filter.Button24.Visible = False
        ElseIf zeile = 13 Then
            logFileAnalyzer.Filter.TextBox13.Text = ""
            logFileAnalyzer.Filter.TextBox13.Visible = False
            logFileAnalyzer.Filter.CheckBox13.Visible = False
            logFileAnalyzer.Filter.Button25.Visible = False
            logFileAnalyzer.Filter.Button26.Visible = False
        ElseIf zeile = 14 Then
            logFileAnalyzer.Filter.TextBox14.Text = ""
            logFileAnalyzer.Filter.TextBox14.Visible = False
            logFileAnalyzer.Filter.CheckBox14.Visible = False
            logFileAnalyzer.Filter.Button27.Visible = False
            logFileAnalyzer.Filter.Button28.Visible = False
        ElseIf zeile = 15 Then
            logFileAnalyzer.Filter.TextBox15.Text = ""
            logFileAnalyzer.Filter.TextBox15.Visible = False
            logFileAnalyzer.Filter.CheckBox15.Visible = False
            logFileAnalyzer.Filter.Button29.Visible = False
            logFileAnalyzer.Filter.Button30.Visible = False
        ElseIf zeile = 16 Then
            logFileAnalyzer.Filter.TextBox16.Text = ""
            logFileAnalyzer.Filter.TextBox16.Visible = False
            logFileAnalyzer.Filter.CheckBox16.Visible = False
            logFileAnalyzer.Filter.Button31.Visible = False
            logFileAnalyzer.Filter.Button32.Visible = False
        ElseIf zeile = 17 Then
            logFileAnalyzer.Filter.TextBox17.Text = ""
            logFileAnalyzer.Filter.TextBox17.Visible = False
            logFileAnalyzer.Filter.CheckBox17.Visible = False
            logFileAnalyzer.Filter.Button33.Visible = False
            logFileAnalyzer.Filter.Button34.Visible = False
        ElseIf zeile = 18 Then
            logFileAnalyzer.Filter.TextBox18.Text = ""
            logFileAnalyzer.Filter.TextBox18.Visible = False
            logFileAnalyzer.Filter.CheckBox18.Visible = False
            logFileAnalyzer.Filter.Button35.Visible = False
            logFileAnalyzer.Filter.Button36.Visible = False
        ElseIf zeile = 19 Then
            logFileAnalyzer.Filter.TextBox19.Text = ""
            logFileAnalyzer.Filter.TextBox19.Visible = False
            logFileAnalyzer.Filter.CheckBox19.Visible = False
            logFileAnalyzer.Filter.Button37.Visible = False
            logFileAnalyzer.Filter.Button38.Visible = False
        ElseIf zeile = 20 Then
            logFileAnalyzer.Filter.TextBox20.Text = ""
            logFileAnalyzer.Filter.TextBox20.Visible = False
            logFileAnalyzer.Filter.CheckBox20.Visible = False
            logFileAnalyzer.Filter.Button39.Visible = False
            logFileAnalyzer.Filter.Button40.Visible = False
        ElseIf zeile = 21 Then
            logFileAnalyzer.Filter.TextBox21.Text = ""
            logFileAnalyzer.Filter.TextBox21.Visible = False
            logFileAnalyzer.Filter.CheckBox21.Visible = False
            logFileAnalyzer.Filter.Button41.Visible = False
            logFileAnalyzer.Filter.Button42.Visible = False
        ElseIf zeile = 22 Then
            logFileAnalyzer.Filter.TextBox22.Text = ""
            logFileAnalyzer.Filter.TextBox22.Visible = False
            logFileAnalyzer.Filter.CheckBox22.Visible = False
            logFileAnalyzer.Filter.Button43.Visible = False
            logFileAnalyzer.Filter.Button44.Visible = False
        ElseIf zeile = 23 Then
            logFileAnalyzer.Filter.TextBox23.Text = ""
            logFileAnalyzer.Filter.TextBox23.Visible = False
            logFileAnalyzer.Filter.CheckBox23.Visible = False
            logFileAnalyzer.Filter.Button45.Visible = False
            logFileAnalyzer.Filter.Button46.Visible = False
        ElseIf zeile = 24 Then
            logFileAnalyzer.Filter.TextBox24.Text = ""
            logFileAnalyzer.Filter.TextBox24.Visible = False
            logFileAnalyzer.Filter.CheckBox24.Visible = False
            logFileAnalyzer.Filter.Button47.Visible = False
            logFileAnalyzer.Filter.Button48.Visible = False
        ElseIf zeile = 25 Then
            ' Row 25 hides only three controls, matching the three that line_visible shows for it;
            ' Button49 is the highest button number either routine uses.
            logFileAnalyzer.Filter.TextBox25.Text = ""
            logFileAnalyzer.Filter.TextBox25.Visible = False
            logFileAnalyzer.Filter.CheckBox25.Visible = False
            logFileAnalyzer.Filter.Button49.Visible = False
        End If
    End Sub

End Module
