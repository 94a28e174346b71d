Imports System.Reflection

''' <summary>
''' Sends a protected On handler to the target by reflection, so a test can fire a timer tick or a
''' click at once, without waiting for real time or input.
''' </summary>
Public Class FilterWindowTests
    Inherits ProgramTest

    Private Shared Sub Raise(target As Object, name As String, e As EventArgs)
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    <Fact>
    Public Sub RemovingARowShiftsTheLaterRowsUp()
        Start()
        ' The add buttons of rows 1 to 3 show rows 2 to 4, so four rows are filled, with the odd
        ' rows ticked and the even rows not.
        Filter.Button2.PerformClick()
        Filter.Button4.PerformClick()
        Filter.Button6.PerformClick()
        Dim boxes = {Filter.TextBox1, Filter.TextBox2, Filter.TextBox3, Filter.TextBox4}
        Dim ticks = {Filter.CheckBox1, Filter.CheckBox2, Filter.CheckBox3, Filter.CheckBox4}
        For i = 0 To 3
            boxes(i).Text = "row" & (i + 1)
            ticks(i).Checked = (i Mod 2 = 0)
        Next
        ' Removing row 2 moves each later row's text and tick up by one, clears row 4, hides it
        ' and lowers the row count to 3.
        Filter.Button3.PerformClick()
        Assert.Equal({"row1", "row3", "row4", ""}, boxes.Select(Function(b) b.Text))
        Assert.Equal({True, True, False}, ticks.Take(3).Select(Function(c) c.Checked))
        Assert.Equal({True, True, False}, boxes.Skip(1).Select(Function(b) b.Visible))
        Assert.Equal(3, logFileAnalyzer.Module1.Gzeilen_anz)
        Filter.Button2.PerformClick()
        Assert.False(Filter.TextBox4.Visible)
        ' Button1 empties row 1's text but keeps the row and its tick, so the count stays 3.
        Filter.Button1.PerformClick()
        Assert.Equal("", Filter.TextBox1.Text)
        Assert.True(Filter.CheckBox1.Checked)
        Assert.Equal(3, logFileAnalyzer.Module1.Gzeilen_anz)
    End Sub

    <Fact>
    Public Sub RowsFromNineOnStand26PixelsBelowTheRowAbove()
        Start()
        For Each add In {Filter.Button2, Filter.Button4, Filter.Button6, Filter.Button8, Filter.Button10, Filter.Button12, Filter.Button14, Filter.Button16, Filter.Button18}
            add.PerformClick()
        Next
        Assert.Equal(10, logFileAnalyzer.Module1.Gzeilen_anz)
        ' Each pair is a row and the row below it, so rows 9 and 10 are each checked against the
        ' row above.
        For Each row In {({Filter.TextBox8, Filter.CheckBox8, Filter.Button15, Filter.Button16}, {Filter.TextBox9, Filter.CheckBox9, Filter.Button17, Filter.Button18}),
                         ({Filter.TextBox9, Filter.CheckBox9, Filter.Button17, Filter.Button18}, {Filter.TextBox10, Filter.CheckBox10, Filter.Button19, Filter.Button20})}
            Dim above = row.Item1, shown = row.Item2
            Assert.Equal({11, 298, 319, 349}, shown.Select(Function(c) c.Left))
            Assert.Equal(above.Select(Function(c) c.Top + 26), shown.Select(Function(c) c.Top))
        Next
    End Sub

    <Fact>
    Public Sub AboutTextScrollsAfterTenSecondsAndPausesOnClick()
        Dim about As New logFileAnalyzer.Über()
        about.Show()
        Assert.StartsWith("logFileAnalyzer v2.3.0", about.TextBox1.Text)
        Assert.True(about.Timer1.Enabled)
        Assert.Equal(10000, about.Timer1.Interval)
        Dim top = about.TextBox1.Top
        ' The first tick after the 10000 ms wait moves the text up one pixel and shortens the
        ' interval to 150 ms.
        Raise(about.Timer1, "OnTick", EventArgs.Empty)
        Assert.Equal(top - 1, about.TextBox1.Top)
        Assert.Equal(150, about.Timer1.Interval)
        ' A click on the window pauses the scroll, and a left click on the text box resumes it.
        Raise(about, "OnClick", EventArgs.Empty)
        Assert.False(about.Timer1.Enabled)
        Raise(about.TextBox1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.True(about.Timer1.Enabled)
        For i = 1 To 400
            Raise(about.Timer1, "OnTick", EventArgs.Empty)
        Next
        Assert.Equal(-321, about.TextBox1.Top)
        about.Button1.PerformClick()
        Assert.True(about.IsDisposed)
    End Sub

    <Fact>
    Public Sub Filter2BuildsTwentyRowsOnLoad()
        Dim grid As New logFileAnalyzer.Filter2()
        grid.Show()
        Assert.Equal(40, grid.txtBox.Count(Function(t) t IsNot Nothing))
        Assert.Equal(20, grid.chkBox.Count(Function(c) c IsNot Nothing))
        ' Row 20 (index 19) lies 19 steps of 26 pixels below row 1: its text boxes are at y 63 +
        ' 494 = 557, and its check box is 3 pixels lower at 560.
        Assert.Equal({New Point(11, 63 + 19 * 26), New Point(167, 63 + 19 * 26), New Point(317, 66 + 19 * 26)},
                     {grid.txtBox(38).Location, grid.txtBox(39).Location, grid.chkBox(19).Location})
        ' Each row's two buttons carry their index, 0 to 39, in Tag. Row 20 holds 38 and 39 at y
        ' 554, with images 1 and 2 of the three in ImageList1.
        Dim buttons = grid.Controls.OfType(Of Button)().Where(Function(b) b.Tag IsNot Nothing).ToDictionary(Function(b) CInt(b.Tag))
        Assert.Equal(40, buttons.Count)
        Assert.Equal({New Point(338, 60 + 19 * 26), New Point(368, 60 + 19 * 26)}, {buttons(38).Location, buttons(39).Location})
        Assert.Equal({1, 2}, {buttons(38).ImageIndex, buttons(39).ImageIndex})
        Assert.Equal(3, grid.ImageList1.Images.Count)
    End Sub
End Class
