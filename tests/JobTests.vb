Imports PC_meter

''' <summary>
''' Drives Form1's menus and buttons through PerformClick and checks the state they leave behind,
''' pumping the message loop wherever a timer or a queued event must run first.
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub PauseStopsTheMeterAndResumeStartsIt()
        Using f = ShowForm()
            f.PauseToolStripMenuItem.PerformClick()
            ' Blanking the label first means any text seen after the pump must come from a tick,
            ' so the equality check below shows that no tick ran while paused.
            f.l4.Text = ""
            Pump(200)
            Assert.Equal("", f.l4.Text)
            Assert.False(f.Timer1.Enabled)
            Assert.True(f.Label7.Visible)
            Assert.False(f.Label9.Visible)
            Assert.False(f.PauseToolStripMenuItem.Available)
            Assert.True(f.ResumeToolStripMenuItem.Available)

            f.ResumeToolStripMenuItem.PerformClick()
            ' The assertions below need a tick to land within this 200 ms pump after resuming.
            Pump(200)
            Assert.EndsWith("KB", f.l4.Text)
            Assert.True(f.Timer1.Enabled)
            Assert.False(f.Label7.Visible)
            Assert.True(f.Label9.Visible)
            Assert.True(f.PauseToolStripMenuItem.Available)
            Assert.False(f.ResumeToolStripMenuItem.Available)
        End Using
    End Sub

    <Fact>
    Public Sub HideThenShowTheWindow()
        Using f = ShowForm()
            f.HToolStripMenuItem.PerformClick()
            Pump(50)
            Assert.False(f.Visible)
            Assert.False(f.HToolStripMenuItem.Enabled)
            Assert.True(f.ShowToolStripMenuItem.Enabled)

            f.ShowToolStripMenuItem.PerformClick()
            Pump(50)
            Assert.True(f.Visible)
            Assert.True(f.HToolStripMenuItem.Enabled)
            Assert.False(f.ShowToolStripMenuItem.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ShowOnTopFollowsTheCheck()
        Using f = ShowForm()
            f.ShowOnTopOfToolStripMenuItem.PerformClick()
            Assert.True(f.ShowOnTopOfToolStripMenuItem.Checked)
            Assert.True(f.TopMost)
            f.ShowOnTopOfToolStripMenuItem.PerformClick()
            Assert.False(f.TopMost)
        End Using
    End Sub

    <Fact>
    Public Sub AboutOpensAsADialogAndOkClosesIt()
        Using f = ShowForm()
            Dim seen As AboutBox1 = Nothing
            ' The About dialog is modal, so PerformClick below does not return until it closes.
            ' BeginInvoke queues this lambda, the dialog's own loop runs it, and clicking OK lets
            ' the menu click return.
            f.BeginInvoke(New MethodInvoker(
                Sub()
                    seen = Application.OpenForms.OfType(Of AboutBox1)().Single()
                    Assert.True(seen.Modal)
                    seen.OKButton.PerformClick()
                End Sub))
            f.AboutPCMeterToolStripMenuItem.PerformClick()
            ' A non-null value shows that the queued lambda ran while the dialog was open.
            Assert.NotNull(seen)
            Assert.False(seen.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub CloseHidesTheTrayIconAndClosesTheWindow()
        ' There is no Using block here because Close is expected to dispose the form itself, which
        ' IsDisposed checks below.
        Dim f = ShowForm()
        Assert.True(f.NotifyIcon1.Visible)
        f.CloseToolStripMenuItem.PerformClick()
        Pump(50)
        Assert.False(f.NotifyIcon1.Visible)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExpandShowsTheConverterAndCollapseHidesIt()
        Using f = ShowForm()
            Assert.Equal(365, f.Height)
            ' While collapsed, the converter panel starts at or below the bottom of the client
            ' area, so it is clipped out of view.
            Assert.True(f.Panel1.Top >= f.ClientSize.Height)
            ' The arrow is identified by the colour of one pixel, so the test needs no copy of
            ' either image.
            Dim collapsedArrow = Colour(f.Button6.BackgroundImage)

            f.Button6.PerformClick()
            ' Waits up to 5 s for the height to reach 526, which allows for a resize that takes
            ' several ticks rather than one.
            Assert.True(PumpUntil(Function() f.Height = 526, 5000))
            Assert.True(f.Panel1.Bottom <= f.ClientSize.Height)
            Assert.NotEqual(collapsedArrow, Colour(f.Button6.BackgroundImage))

            f.Button6.PerformClick()
            Assert.True(PumpUntil(Function() f.Height = 365, 5000))
            Assert.Equal(collapsedArrow, Colour(f.Button6.BackgroundImage))
        End Using
    End Sub

    ''' <summary>
    ''' Samples pixel (6, 6). The cast fails if the background image is not a Bitmap.
    ''' </summary>
    Private Shared Function Colour(ByVal image As Image) As Color
        Return DirectCast(image, Bitmap).GetPixel(6, 6)
    End Function

    ''' <summary>
    ''' Each row names a source and a target unit button. For example, 1 with b5 then b1 gives 1 ×
    ''' 1024³ × 8 = 8589934592 bits, and an empty value converts to 0.
    ''' </summary>
    <Theory>
    <InlineData("2048", "b3", "b4", "2", "Kilobyte(s) to Megabyte(s)")>
    <InlineData("1", "b5", "b1", "8589934592", "Gigabyte(s) to Bit(s)")>
    <InlineData("", "b3", "b4", "0", "Kilobyte(s) to Megabyte(s)")>
    Public Sub ConverterConvertsFromTheFirstUnitToTheNext(ByVal value As String, ByVal source As String, ByVal target As String, ByVal expected As String, ByVal caption As String)
        Using f = ShowForm()
            f.t.Text = value
            DirectCast(f.Panel1.Controls(source), Button).PerformClick()
            ' Clicking the source unit only picks the unit and leaves the value untouched.
            Assert.Equal(value, f.t.Text)
            DirectCast(f.Panel1.Controls(target), Button).PerformClick()
            Assert.Equal(expected, f.t.Text)
            Assert.Equal(caption, f.Label8.Text)
            Assert.Equal("To Value:", f.Label5.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LaterUnitClicksConvertTheShownValue()
        Using f = ShowForm()
            f.t.Text = "2048"
            f.b3.PerformClick()
            f.b4.PerformClick()
            ' A repeated click on the same unit leaves the 2 unchanged.
            f.b4.PerformClick()
            Assert.Equal("2", f.t.Text)
            ' Converts the shown 2 from megabytes onward: 2 × 1024 × 1024 = 2097152.
            f.b2.PerformClick()
            Assert.Equal("2097152", f.t.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DropDownListsTheBarsAndClearResetsTheConverter()
        Using f = ShowForm()
            f.Timer1.Stop() ' so no tick moves the bars between the drop-down and the reading
            f.t.DroppedDown = True
            Pump(50)
            f.t.DroppedDown = False
            Dim bars = {f.bar1.Value, f.bar2.Value, f.bar3.Value, f.bar4.Value}
            ' Both sides are sorted, the items numerically, so the check ignores the order in
            ' which the drop-down lists the bar values.
            Assert.Equal(bars.OrderBy(Function(v) v).Select(Function(v) CStr(v)), f.t.Items.Cast(Of Object)().Select(Function(v) CStr(v)).OrderBy(Function(v) CInt(v)))

            f.t.Text = "5"
            f.b3.PerformClick()
            ' Button1 is expected to clear the value, the caption, the label and the drop-down
            ' items filled above.
            f.Button1.PerformClick()
            Assert.Equal("", f.t.Text)
            Assert.Equal("", f.Label8.Text)
            Assert.Equal("From Value:", f.Label5.Text)
            Assert.Empty(f.t.Items)
        End Using
    End Sub

End Class
