''' <summary>
''' Shows live virtual and physical memory use in four bars and labels, refreshed by Timer1 in the
''' unit named by mode.Text, and offers a unit converter driven by the b1–b5 buttons. Form1_Load
''' sizes the bars in kilobytes and restores the window position from x.txt and y.txt under
''' InitialDirectory, and every move rewrites both files. Button2, Button3 and Button4 reset the bar
''' maxima before Timer1 resumes, so bar values and maxima share a unit. The converter keeps its
''' source unit in con.Text and its caption in Label8, and undo resets both. Button6 also calls undo
''' while Timer2 or Timer3 grows or shrinks the form between heights 365 and 526.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Resolves lazily: the first Get with no path set stores the process's current directory, so
    ''' later changes to the current directory do not move where x.txt and y.txt are read and
    ''' written.
    ''' </summary>
    Public Property InitialDirectory() As String
        Get
            If defaultPath Is Nothing Then
                defaultPath = My.Computer.FileSystem.CurrentDirectory
            End If
            Return defaultPath
        End Get
        Set(ByVal value As String)
            defaultPath = value
        End Set
    End Property

    ''' <summary>
    ''' Shared, so the path set or defaulted through InitialDirectory is one value for all Form1
    ''' instances.
    ''' </summary>
    Private Shared defaultPath As String
    Private mouseOffset As Point

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 1024 is the divisor of the "kb" branch of Timer1_Tick, so these ranges match what it
        ' writes before any unit button is pressed.
        bar1.Maximum = My.Computer.Info.TotalVirtualMemory / 1024
        bar2.Maximum = My.Computer.Info.TotalVirtualMemory / 1024
        bar3.Maximum = My.Computer.Info.TotalPhysicalMemory / 1024
        bar4.Maximum = My.Computer.Info.TotalPhysicalMemory / 1024
        Timer1.Start()
        NotifyIcon1.Visible = True
        ' A missing file, or text that won't convert to Integer, lands in Catch, which saves the
        ' current position and reads it back, so both files exist after the first run.
        Try
            x.Text = My.Computer.FileSystem.ReadAllText(InitialDirectory & "\x.txt")
            y.Text = My.Computer.FileSystem.ReadAllText(InitialDirectory & "\y.txt")
            Dim loc As New Point
            ' Offset on a new (0,0) Point gives it exactly the saved coordinates; the strings
            ' convert to Integer implicitly.
            loc.Offset(x.Text, y.Text)
            ' Setting Location raises LocationChanged, which writes the same values back to both
            ' files.
            Me.Location = loc
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(InitialDirectory & "\x.txt", Me.Location.X, False)
            My.Computer.FileSystem.WriteAllText(InitialDirectory & "\y.txt", Me.Location.Y, False)
            x.Text = My.Computer.FileSystem.ReadAllText(InitialDirectory & "\x.txt")
            y.Text = My.Computer.FileSystem.ReadAllText(InitialDirectory & "\y.txt")
            Dim loc As New Point
            loc.Offset(x.Text, y.Text)
            Me.Location = loc
        End Try

    End Sub

    ''' <summary>
    ''' Only the branch matching mode.Text runs, and any other text leaves everything unchanged.
    ''' bar1 and bar3 show used memory and bar2 and bar4 show available memory, for virtual and
    ''' physical memory in turn.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If mode.Text = "kb" Then
            v1.Text = My.Computer.Info.TotalVirtualMemory / 1024
            v2.Text = My.Computer.Info.TotalPhysicalMemory / 1024
            ' The value is in KB, the unit of the Maximum that Form1_Load and Button3_Click set.
            bar2.Value = My.Computer.Info.AvailableVirtualMemory / 1024
            l2.Text = bar2.Value & "  kilobytes / KB"
            bar4.Value = My.Computer.Info.AvailablePhysicalMemory / 1024
            l4.Text = bar4.Value & "  kilobytes / KB"

            ' CInt reads v1.Text while it still holds only the number. The unit suffix is appended
            ' at the end of the branch, so appending it earlier makes CInt fail. Used memory is
            ' total minus available. For example, 8 GiB total / 1024 = 8388608, and with 2097152
            ' available that gives 6291456.
            indicator1.Value = CInt(v1.Text)
            indicator1.Value -= bar2.Value
            bar1.Value = indicator1.Value
            l1.Text = bar1.Value & "  kilobytes / KB"

            ' The physical side repeats the same steps: 16 GiB total is 16777216 KB, and with
            ' 4194304 KB available bar3 gets 12582912.
            indicator2.Value = CInt(v2.Text)
            indicator2.Value -= bar4.Value
            bar3.Value = indicator2.Value
            l2.Text = bar2.Value & "  kilobytes / KB"
            l3.Text = bar3.Value & "  kilobytes / KB"

            v1.Text = v1.Text & "  KB"
            v2.Text = v2.Text & "  KB"
        End If
        ' Despite the "bit" text in mode, every figure written to the labels here is in bytes, and
        ' only the bars are scaled down to KB.
        If mode.Text = "bit" Then
            v1.Text = My.Computer.Info.TotalVirtualMemory
            v2.Text = My.Computer.Info.TotalPhysicalMemory
            l2.Text = My.Computer.Info.AvailableVirtualMemory
            ' l2.Text still holds only digits here, so dividing it converts it implicitly to a
            ' number.
            bar2.Value = l2.Text / 1024
            l4.Text = My.Computer.Info.AvailablePhysicalMemory
            bar4.Value = l4.Text / 1024

            ' Byte counts pass Integer's 2147483647 from 2 GiB on, so the labels hold them as Long
            ' and the bars keep the KB range that Button2_Click sets.
            l1.Text = CLng(v1.Text) - CLng(l2.Text)
            bar1.Value = l1.Text / 1024
            l1.Text = l1.Text & "  bytes"

            l3.Text = CLng(v2.Text) - CLng(l4.Text)
            bar3.Value = l3.Text / 1024
            ' The suffixes on l2 and l4 wait until both subtractions have read those labels as
            ' numbers.
            l2.Text = l2.Text & "  bytes"
            l3.Text = l3.Text & "  bytes"
            l4.Text = l4.Text & "  bytes"

            v1.Text = v1.Text & "  bytes"
            v2.Text = v2.Text & "  bytes"
        End If

        If mode.Text = "mb" Then
            ' 1048576 is 1024 × 1024, the same divisor Button4_Click uses for Maximum.
            v1.Text = My.Computer.Info.TotalVirtualMemory / 1048576
            v2.Text = My.Computer.Info.TotalPhysicalMemory / 1048576
            bar2.Value = My.Computer.Info.AvailableVirtualMemory / 1048576
            l2.Text = bar2.Value & "  megabytes / MB"
            bar4.Value = My.Computer.Info.AvailablePhysicalMemory / 1048576
            l4.Text = bar4.Value & "  megabytes / MB"


            indicator1.Value = CInt(v1.Text)
            indicator1.Value -= bar2.Value
            bar1.Value = indicator1.Value
            l1.Text = bar1.Value & "  megabytes / MB"

            ' This is the same subtraction as the kb branch, but in MB: 16 GiB physical gives
            ' 16384 total, and with 4096 available bar3 gets 12288.
            indicator2.Value = CInt(v2.Text)
            indicator2.Value -= bar4.Value
            bar3.Value = indicator2.Value
            l2.Text = bar2.Value & "  megabytes / MB"
            l3.Text = bar3.Value & "  megabytes / MB"

            v1.Text = v1.Text & "  MB"
            v2.Text = v2.Text & "  MB"
        End If

    End Sub

    ''' <summary>
    ''' Stopping Timer1 freezes the bars and labels at their last values. Swapping Label9/Label7 and
    ''' the menu items leaves only Resume offered.
    ''' </summary>
    Private Sub PauseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PauseToolStripMenuItem.Click
        Label9.Visible = False
        Label7.Visible = True
        Timer1.Stop()
        PauseToolStripMenuItem.Visible = False
        ResumeToolStripMenuItem.Visible = True

    End Sub

    ''' <summary>
    ''' Mirror of Pause: restarting Timer1 resumes updates on the next tick, in whatever mode.Text
    ''' holds.
    ''' </summary>
    Private Sub ResumeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResumeToolStripMenuItem.Click
        Label9.Visible = True
        Label7.Visible = False
        Timer1.Start()
        PauseToolStripMenuItem.Visible = True
        ResumeToolStripMenuItem.Visible = False

    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        ' The tray icon is hidden before the splash screen and this form are closed.
        NotifyIcon1.Visible = False
        SplashScreen1.Close()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Hiding the form leaves Timer1 and the tray icon running; only Show stays enabled until it is
    ''' used.
    ''' </summary>
    Private Sub HToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HToolStripMenuItem.Click
        HToolStripMenuItem.Enabled = False
        ShowToolStripMenuItem.Enabled = True
        Me.Hide()

    End Sub

    Private Sub ShowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem.Click
        HToolStripMenuItem.Enabled = True
        ShowToolStripMenuItem.Enabled = False
        Me.Show()

    End Sub

    Private Sub AboutPCMeterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutPCMeterToolStripMenuItem.Click
        Dim MyForm As New AboutBox1
        ' ShowDialog blocks input to this form until the about box closes.
        MyForm.ShowDialog()
    End Sub

    Private Sub AltToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AltToolStripMenuItem.Click

    End Sub

    Private Sub ShowOnTopOfToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowOnTopOfToolStripMenuItem.CheckedChanged
        ' TopMost follows the checked state each time it changes.
        If ShowOnTopOfToolStripMenuItem.Checked = True Then
            Me.TopMost = True
        End If
        If ShowOnTopOfToolStripMenuItem.Checked = False Then
            Me.TopMost = False
        End If

    End Sub

    ''' <summary>
    ''' The form grows 1 pixel per 10 ms tick until Height equals 526; starting from 365 that takes
    ''' 161 ticks.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If Not Me.Height = 526 Then
            Me.Height += 1
        Else
            stop1()
        End If

    End Sub

    ''' <summary>
    ''' Stops both animation timers, so whichever reaches its target height also cancels the other.
    ''' </summary>
    Private Sub stop1()
        Timer2.Stop()
        Timer3.Stop()
    End Sub

    ''' <summary>
    ''' Shrinks by one pixel per tick until Height equals 365, so from 526 that is 161 ticks. Like
    ''' Timer2, it stops only on an exact match.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        If Not Me.Height = 365 Then
            Me.Height = Height - 1
        Else
            stop1()
        End If

    End Sub


    ''' <summary>
    ''' iden.Text records the direction. Empty means this click grows the form and sets "o";
    ''' anything else shrinks it and clears iden. The opposite timer is stopped first so the two
    ''' never change Height at once, and undo resets the converter either way.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        t.Items.Clear()
        If iden.Text = "" Then
            Timer3.Stop()
            Timer2.Start()
            iden.Text = "o"
            Button6.BackgroundImage = My.Resources.up12
            undo()

        Else
            Timer2.Stop()
            Timer3.Start()
            iden.Text = ""
            Button6.BackgroundImage = My.Resources.down12
            undo()

        End If
    End Sub

    ''' <summary>
    ''' Each opening appends the four current bar values, in the unit the bars use, as picks for the
    ''' converter. Only undo and Button6 clear the list, so repeated openings add duplicates.
    ''' </summary>
    Private Sub t_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles t.DropDown
        t.Items.Add(bar1.Value)
        t.Items.Add(bar2.Value)
        t.Items.Add(bar3.Value)
        t.Items.Add(bar4.Value)
    End Sub

    ''' <summary>
    ''' con.Text holds the source unit. The first unit button pressed after undo sets it, and that
    ''' click has no matching branch, so nothing converts. Later clicks convert t.Text from con's
    ''' unit, and con then takes the clicked unit, so each further click converts the shown value
    ''' from the unit it is in. Factors count bits: byte 8, kb 8192, mb 8388608, gb 8589934592.
    ''' </summary>
    Private Sub b1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b1.Click
        Label5.Text = "To Value:"
        ' Label8 builds the caption once. When empty it gets "Bit(s) to ", and a bare "X to " gets
        ' the target unit appended. A finished caption is left as is, even while later clicks keep
        ' converting.
        If Not Label8.Text = "" Then
            If Label8.Text = "Bit(s) to " Or Label8.Text = "Megabyte(s) to " Or Label8.Text = "Kilobyte(s) to " Or Label8.Text = "Byte(s) to " Or Label8.Text = "Gigabyte(s) to " Then
                Label8.Text = Label8.Text & "Bit(s)"
            End If
        Else
                Label8.Text = "Bit(s) to "
        End If
        If con.Text = "" Then
            con.Text = "bit"
        End If
        If con.Text = "byte" Then
            ' Val reads the leading number of t.Text and yields 0 for text with none, so a blank
            ' box converts to 0.
            t.Text = Val(t.Text) * 8
        End If
        If con.Text = "kb" Then
            t.Text = Val(t.Text) * 8192

        End If
        If con.Text = "mb" Then
            t.Text = Val(t.Text) * 8388608

        End If
        If con.Text = "gb" Then
            ' For example, 1 GB becomes 8589934592 bits.
            t.Text = Val(t.Text) * 8589934592

        End If

        con.Text = "bit"
    End Sub

    Private Sub b4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b4.Click
        Label5.Text = "To Value:"
        ' This uses the same caption rule as b1_Click, with Megabyte(s) as the target.
        If Not Label8.Text = "" Then
            If Label8.Text = "Bit(s) to " Or Label8.Text = "Megabyte(s) to " Or Label8.Text = "Kilobyte(s) to " Or Label8.Text = "Byte(s) to " Or Label8.Text = "Gigabyte(s) to " Then
                Label8.Text = Label8.Text & "Megabyte(s)"
            End If
        Else
            Label8.Text = "Megabyte(s) to "
        End If

        If con.Text = "" Then
            con.Text = "mb"
        End If
        ' Dividing by 8388608, the bits per MB, goes from bit to MB; for example, 16777216 bits
        ' gives 2.
        If con.Text = "bit" Then
            t.Text = Val(t.Text) / 8388608
        End If

        If con.Text = "byte" Then
            t.Text = Val(t.Text) * 8 / 8388608
        End If
        If con.Text = "kb" Then
            t.Text = Val(t.Text) * 8192 / 8388608
        End If

        If con.Text = "gb" Then
            ' 3 GB is 3 × 8589934592 / 8388608 = 3072 MB.
            t.Text = Val(t.Text) * 8589934592 / 8388608
        End If
        ' con now names MB, so a following click converts from the value just written.
        con.Text = "mb"
    End Sub

    Private Sub b3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b3.Click
        Label5.Text = "To Value:"

        If Not Label8.Text = "" Then
            If Label8.Text = "Bit(s) to " Or Label8.Text = "Megabyte(s) to " Or Label8.Text = "Kilobyte(s) to " Or Label8.Text = "Byte(s) to " Or Label8.Text = "Gigabyte(s) to " Then
                Label8.Text = Label8.Text & "Kilobyte(s)"
            End If
        Else
            Label8.Text = "Kilobyte(s) to "
        End If


        ' As in b4_Click, an empty con makes this click only record the source unit.
        If con.Text = "" Then
            con.Text = "kb"
        End If
        If con.Text = "bit" Then
            t.Text = Val(t.Text) / 8192
        End If

        If con.Text = "byte" Then
            t.Text = Val(t.Text) * 8 / 8192
        End If

        If con.Text = "mb" Then
            ' 2 MB gives 2 × 8388608 / 8192 = 2048 KB.
            t.Text = Val(t.Text) * 8388608 / 8192
        End If
        If con.Text = "gb" Then
            t.Text = Val(t.Text) * 8589934592 / 8192
        End If
        con.Text = "kb"
    End Sub

    Private Sub b2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b2.Click
        Label5.Text = "To Value:"
        If Not Label8.Text = "" Then

            If Label8.Text = "Bit(s) to " Or Label8.Text = "Megabyte(s) to " Or Label8.Text = "Kilobyte(s) to " Or Label8.Text = "Byte(s) to " Or Label8.Text = "Gigabyte(s) to " Then
                Label8.Text = Label8.Text & "Byte(s)"
            End If
        Else
            Label8.Text = "Byte(s) to "
        End If

        If con.Text = "" Then
            con.Text = "byte"
        End If
        If con.Text = "bit" Then
            ' At 8 bits per byte, 64 bits becomes 8 bytes.
            t.Text = Val(t.Text) / 8
        End If

        If con.Text = "kb" Then
            t.Text = Val(t.Text) * 8192 / 8
        End If

        If con.Text = "mb" Then
            t.Text = Val(t.Text) * 8388608 / 8
        End If
        If con.Text = "gb" Then
            ' 1 GB gives 8589934592 / 8 = 1073741824 bytes.
            t.Text = Val(t.Text) * 8589934592 / 8
        End If
        con.Text = "byte"
    End Sub

    Private Sub b5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5.Click
        Label5.Text = "To Value:"
        If Not Label8.Text = "" Then

            If Label8.Text = "Bit(s) to " Or Label8.Text = "Megabyte(s) to " Or Label8.Text = "Kilobyte(s) to " Or Label8.Text = "Byte(s) to " Or Label8.Text = "Gigabyte(s) to " Then
                Label8.Text = Label8.Text & "Gigabyte(s)"
            End If
        Else
            Label8.Text = "Gigabyte(s) to "
        End If

        If con.Text = "" Then
            con.Text = "gb"
        End If
        If con.Text = "bit" Then
            t.Text = Val(t.Text) / 8589934592
        End If

        If con.Text = "byte" Then
            t.Text = Val(t.Text) * 8 / 8589934592
        End If
        If con.Text = "kb" Then
            t.Text = Val(t.Text) * 8192 / 8589934592

        End If
        If con.Text = "mb" Then
            ' Results below 1 GB come out as fractions: 512 MB gives 512 × 8388608 / 8589934592 =
            ' 0.5.
            t.Text = Val(t.Text) * 8388608 / 8589934592

        End If

        con.Text = "gb"
    End Sub
    ''' <summary>
    ''' Returns the converter to its start. With con empty, the next unit button only records the
    ''' source unit, and Label5 asks for a "From Value:" again.
    ''' </summary>
    Private Sub undo()
        t.Items.Clear()
        t.Text = ""
        con.Text = ""
        Label5.Text = "From Value:"
        Label8.Text = ""
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        undo()
    End Sub

    ''' <summary>
    ''' Timer1 is stopped while mode and maxima change, and the maxima are set before it restarts,
    ''' so the next tick writes values in the same unit as the ranges. Bit mode keeps KB ranges
    ''' because its bars are fed KB.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Timer1.Stop()
        mode.Text = "bit"
        bar1.Maximum = My.Computer.Info.TotalVirtualMemory / 1024
        bar2.Maximum = My.Computer.Info.TotalVirtualMemory / 1024
        bar3.Maximum = My.Computer.Info.TotalPhysicalMemory / 1024
        bar4.Maximum = My.Computer.Info.TotalPhysicalMemory / 1024
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' MB ranges are 1024 times smaller than KB ones, so they must be in place before a tick writes
    ''' MB values; for example, 16 GiB physical gives a Maximum of 16384.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Timer1.Stop()
        mode.Text = "mb"
        bar1.Maximum = My.Computer.Info.TotalVirtualMemory / 1048576
        bar2.Maximum = My.Computer.Info.TotalVirtualMemory / 1048576
        bar3.Maximum = My.Computer.Info.TotalPhysicalMemory / 1048576
        bar4.Maximum = My.Computer.Info.TotalPhysicalMemory / 1048576
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' These are the same KB ranges as Form1_Load.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Timer1.Stop()
        mode.Text = "kb"
        bar1.Maximum = My.Computer.Info.TotalVirtualMemory / 1024
        bar2.Maximum = My.Computer.Info.TotalVirtualMemory / 1024
        bar3.Maximum = My.Computer.Info.TotalPhysicalMemory / 1024
        bar4.Maximum = My.Computer.Info.TotalPhysicalMemory / 1024
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Every position change rewrites both files, so Form1_Load can restore the last position; this
    ''' includes the Location set during load.
    ''' </summary>
    Private Sub Form1_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        My.Computer.FileSystem.WriteAllText(InitialDirectory & "\x.txt", Me.Location.X, False)
        My.Computer.FileSystem.WriteAllText(InitialDirectory & "\y.txt", Me.Location.Y, False)
    End Sub

End Class
