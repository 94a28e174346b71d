''' <summary>
''' Keeps a list of rows whose used length is held in the shared counter Gzeilen_anz. Rows 2 to 25
''' each pair TextBoxN with CheckBoxN. Each even-numbered button from Button2 to Button48 raises the
''' count by one, passes the new count to line_visible and focuses one row's text box. Each
''' odd-numbered button from Button3 to Button49 removes a row: it calls copy upward from its own
''' row so every later row's text and check state slide one place toward the top, then passes the
''' old count to delete and lowers the counter. Button1 only empties TextBox1 and leaves the counter
''' and other rows alone.
''' </summary>
Public Class Filter

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' No handler here removes row 1 or shifts anything into it, so clearing its text is the
        ' only reset it gets, and Gzeilen_anz stays as it was.
        TextBox1.Text = ""
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The guard lets the click act only while fewer than 2 rows are counted; from a count of 1
        ' it becomes 2, so 2 is what line_visible receives, and at 2 or more the click is ignored.
        If Gzeilen_anz < 2 Then
            Gzeilen_anz = Gzeilen_anz + 1
            ' line_visible is always handed the count after the increment, which is the number of
            ' the row just added.
            line_visible(Gzeilen_anz)
            TextBox2.Focus()

        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' With more than 2 rows counted, rows 3 up to the count must slide up one place before the
        ' last row is dropped; with exactly 2 counted, row 2 is itself the last row and nothing
        ' needs shifting.
        If Gzeilen_anz > 2 Then
            ' Ascending order matters: for a count of 5 this runs copy(2), copy(3), copy(4), so
            ' row 2 takes row 3, row 3 takes row 4 and row 4 takes row 5; going downward would
            ' copy row 5 into row 4 first and then carry that same value into row 3.
            For i = 2 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        ' delete gets the old count, the last row, which after the shift duplicates the row above
        ' it (row 5 in the example), and must run before the decrement or it would receive the row
        ' one above.
        delete(Gzeilen_anz)
        ' The decrement runs whether or not the loop ran, so each click of this handler lowers the
        ' count by exactly one.
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Same scheme one row further down: from a count of 2 the click yields 3 and focuses
        ' TextBox3; at 3 or more it does nothing.
        If Gzeilen_anz < 3 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox3.Focus()
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Removing row 3 with a count of 4 runs only copy(3), moving row 4 into row 3, then
        ' delete(4) leaves the count at 3.
        If Gzeilen_anz > 3 Then
            For i = 3 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' From a count of 3 this grows the list to 4 and focuses TextBox4; the guard value always
        ' equals the number in the focused text box's name.
        If Gzeilen_anz < 4 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox4.Focus()
        End If
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Rows below the start of the loop are never read or written, so rows 1 to 3 keep their
        ' text and check state when row 4 is removed.
        If Gzeilen_anz > 4 Then
            For i = 4 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        If Gzeilen_anz < 5 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox5.Focus()
        End If
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        If Gzeilen_anz > 5 Then
            For i = 5 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' Each add handler can succeed only when the count is exactly one below its guard or
        ' lower, so a count of 5 is needed here to reach 6.
        If Gzeilen_anz < 6 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox6.Focus()
        End If
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        If Gzeilen_anz > 6 Then
            For i = 6 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        If Gzeilen_anz < 7 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox7.Focus()
        End If
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' For a count of 10 this loop runs copy(7), copy(8), copy(9), three shifts, before
        ' delete(10).
        If Gzeilen_anz > 7 Then
            For i = 7 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        If Gzeilen_anz < 8 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox8.Focus()
        End If
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        If Gzeilen_anz > 8 Then
            For i = 8 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        If Gzeilen_anz < 9 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox9.Focus()
        End If
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        If Gzeilen_anz > 9 Then
            For i = 9 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        If Gzeilen_anz < 10 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox10.Focus()
        End If
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        ' The loop bound is the count minus one because copy(i) reads row i + 1, so the last call
        ' reads the last counted row and never one past it.
        If Gzeilen_anz > 10 Then
            For i = 10 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        If Gzeilen_anz < 11 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox11.Focus()
        End If
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        If Gzeilen_anz > 11 Then
            For i = 11 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        If Gzeilen_anz < 12 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox12.Focus()
        End If
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        ' With all 25 rows counted this loop runs copy(12) through copy(24), thirteen shifts, the
        ' last one reading TextBox25.
        If Gzeilen_anz > 12 Then
            For i = 12 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        If Gzeilen_anz < 13 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox13.Focus()
        End If
    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        If Gzeilen_anz > 13 Then
            For i = 13 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        If Gzeilen_anz < 14 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox14.Focus()
        End If
    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        If Gzeilen_anz > 14 Then
            For i = 14 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        If Gzeilen_anz < 15 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox15.Focus()
        End If
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        If Gzeilen_anz > 15 Then
            For i = 15 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        ' From a count of 15 the count becomes 16, and 16 goes to line_visible.
        If Gzeilen_anz < 16 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox16.Focus()
        End If
    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        If Gzeilen_anz > 16 Then
            For i = 16 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        If Gzeilen_anz < 17 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox17.Focus()
        End If
    End Sub

    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        If Gzeilen_anz > 17 Then
            For i = 17 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        If Gzeilen_anz < 18 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox18.Focus()
        End If
    End Sub

    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        If Gzeilen_anz > 18 Then
            For i = 18 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        If Gzeilen_anz < 19 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox19.Focus()
        End If
    End Sub

    Private Sub Button37_Click(sender As Object, e As EventArgs) Handles Button37.Click
        If Gzeilen_anz > 19 Then
            For i = 19 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles Button38.Click
        If Gzeilen_anz < 20 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox20.Focus()
        End If
    End Sub

    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click
        ' If the count is exactly 20 the loop is skipped and row 20, being the last row, is handed
        ' straight to delete.
        If Gzeilen_anz > 20 Then
            For i = 20 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click
        If Gzeilen_anz < 21 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox21.Focus()
        End If
    End Sub

    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click
        If Gzeilen_anz > 21 Then
            For i = 21 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles Button42.Click
        If Gzeilen_anz < 22 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox22.Focus()
        End If
    End Sub

    Private Sub Button43_Click(sender As Object, e As EventArgs) Handles Button43.Click
        If Gzeilen_anz > 22 Then
            For i = 22 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button44_Click(sender As Object, e As EventArgs) Handles Button44.Click
        If Gzeilen_anz < 23 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox23.Focus()
        End If
    End Sub

    Private Sub Button45_Click(sender As Object, e As EventArgs) Handles Button45.Click
        If Gzeilen_anz > 23 Then
            For i = 23 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button46_Click(sender As Object, e As EventArgs) Handles Button46.Click
        If Gzeilen_anz < 24 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox24.Focus()
        End If
    End Sub

    Private Sub Button47_Click(sender As Object, e As EventArgs) Handles Button47.Click
        ' Removing row 24 with all 25 rows counted runs copy(24) once, moving row 25 up, then
        ' delete(25) leaves 24.
        If Gzeilen_anz > 24 Then
            For i = 24 To Gzeilen_anz - 1
                copy(i)
            Next
        End If
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub

    Private Sub Button48_Click(sender As Object, e As EventArgs) Handles Button48.Click
        ' This is the highest guard among the add handlers, so the count can reach at most 25
        ' through them; at 25 every add click is ignored.
        If Gzeilen_anz < 25 Then
            Gzeilen_anz = Gzeilen_anz + 1
            line_visible(Gzeilen_anz)
            TextBox25.Focus()
        End If
    End Sub

    Private Sub Button49_Click(sender As Object, e As EventArgs) Handles Button49.Click
        ' With no row after 25 there is nothing to slide up, so the current count goes straight to
        ' delete and is lowered by one.
        delete(Gzeilen_anz)
        Gzeilen_anz = Gzeilen_anz - 1
    End Sub


    ''' <summary>
    ''' Overwrites row zeile with row zeile + 1, text and check state together; row zeile + 1 itself
    ''' is left unchanged, so removing a row needs one call for each row from the removed one to the
    ''' one before the last. Only values 2 to 24 match a branch; any other value, including 1 or 25,
    ''' leaves every control untouched.
    ''' </summary>
    Private Sub copy(ByVal zeile As Integer)
        ' Row numbers map to controls only through these literal names, so any added row needs its
        ' own branch here as well as its pair of handlers.
        If zeile = 2 Then
            TextBox2.Text = TextBox3.Text
            ' The check state moves with the text, so each row keeps its own pairing after a
            ' shift.
            CheckBox2.Checked = CheckBox3.Checked
        ElseIf zeile = 3 Then
            TextBox3.Text = TextBox4.Text
            CheckBox3.Checked = CheckBox4.Checked
        ElseIf zeile = 4 Then
            TextBox4.Text = TextBox5.Text
            CheckBox4.Checked = CheckBox5.Checked
        ElseIf zeile = 5 Then
            TextBox5.Text = TextBox6.Text
            CheckBox5.Checked = CheckBox6.Checked
        ElseIf zeile = 6 Then
            TextBox6.Text = TextBox7.Text
            CheckBox6.Checked = CheckBox7.Checked
        ElseIf zeile = 7 Then
            TextBox7.Text = TextBox8.Text
            CheckBox7.Checked = CheckBox8.Checked
        ElseIf zeile = 8 Then
            TextBox8.Text = TextBox9.Text
            CheckBox8.Checked = CheckBox9.Checked
        ElseIf zeile = 9 Then
            TextBox9.Text = TextBox10.Text
            CheckBox9.Checked = CheckBox10.Checked
        ElseIf zeile = 10 Then
            TextBox10.Text = TextBox11.Text
            CheckBox10.Checked = CheckBox11.Checked
        ElseIf zeile = 11 Then
            TextBox11.Text = TextBox12.Text
            CheckBox11.Checked = CheckBox12.Checked
        ElseIf zeile = 12 Then
            TextBox12.Text = TextBox13.Text
            CheckBox12.Checked = CheckBox13.Checked
        ElseIf zeile = 13 Then
            TextBox13.Text = TextBox14.Text
            CheckBox13.Checked = CheckBox14.Checked
        ElseIf zeile = 14 Then
            TextBox14.Text = TextBox15.Text
            CheckBox14.Checked = CheckBox15.Checked
        ElseIf zeile = 15 Then
            TextBox15.Text = TextBox16.Text
            CheckBox15.Checked = CheckBox16.Checked
        ElseIf zeile = 16 Then
            TextBox16.Text = TextBox17.Text
            CheckBox16.Checked = CheckBox17.Checked
        ElseIf zeile = 17 Then
            TextBox17.Text = TextBox18.Text
            CheckBox17.Checked = CheckBox18.Checked
        ElseIf zeile = 18 Then
            TextBox18.Text = TextBox19.Text
            CheckBox18.Checked = CheckBox19.Checked
        ElseIf zeile = 19 Then
            TextBox19.Text = TextBox20.Text
            CheckBox19.Checked = CheckBox20.Checked
        ElseIf zeile = 20 Then
            TextBox20.Text = TextBox21.Text
            CheckBox20.Checked = CheckBox21.Checked
        ElseIf zeile = 21 Then
            TextBox21.Text = TextBox22.Text
            CheckBox21.Checked = CheckBox22.Checked
        ElseIf zeile = 22 Then
            TextBox22.Text = TextBox23.Text
            CheckBox22.Checked = CheckBox23.Checked
        ElseIf zeile = 23 Then
            TextBox23.Text = TextBox24.Text
            CheckBox23.Checked = CheckBox24.Checked
        ElseIf zeile = 24 Then
            ' The last branch reads TextBox25 and CheckBox25, the highest row any add handler can
            ' reach.
            TextBox24.Text = TextBox25.Text
            CheckBox24.Checked = CheckBox25.Checked
        End If
    End Sub
End Class
