Imports Microsoft.VisualBasic.Devices

Public Class MeterTests

    ''' <summary>
    ''' Supplies the machine's memory figures that the form's readings are compared against.
    ''' </summary>
    Private ReadOnly info As New ComputerInfo
    ' What available memory may change by between the form's read and the test's.
    Private Const Drift As Double = 64 * 1024 * 1024

    <Fact>
    Public Sub MeterShowsKilobytesAtStart()
        Using f = ShowForm()
            Assert.EndsWith("KB", f.v2.Text)
            ' Precision 0 compares after rounding to whole kilobytes, because the form and the
            ' test read the totals separately.
            Assert.Equal(info.TotalVirtualMemory / 1024, Val(f.v1.Text), 0)
            Assert.Equal(info.TotalPhysicalMemory / 1024, Val(f.v2.Text), 0)
            Assert.InRange(Val(f.l4.Text), (info.AvailablePhysicalMemory - Drift) / 1024, (info.AvailablePhysicalMemory + Drift) / 1024)
            ' Used plus available must match the total within one unit, allowing for each part
            ' being rounded.
            Assert.InRange(Val(f.l3.Text) + Val(f.l4.Text), Val(f.v2.Text) - 1, Val(f.v2.Text) + 1)
            Assert.Equal(f.bar3.Maximum, Val(f.v2.Text), 0)
        End Using
    End Sub

    <Fact>
    Public Sub BytesThenMegabytesTickWithoutOverflow()
        Using f = ShowForm()
            ' Switches to bytes. The sum check below is exact, so byte values must appear without
            ' rounding or overflow.
            f.Button2.PerformClick()
            Pump(200)
            Assert.Equal(info.TotalPhysicalMemory & "  bytes", f.v2.Text)
            Assert.Equal(CDbl(info.TotalPhysicalMemory), Val(f.l3.Text) + Val(f.l4.Text))
            Assert.InRange(Val(f.l4.Text), info.AvailablePhysicalMemory - Drift, info.AvailablePhysicalMemory + Drift)
            ' The available-memory bar stays in kilobytes even while the labels show bytes.
            Assert.Equal(Val(f.l4.Text) / 1024, f.bar4.Value, 0)

            f.Button4.PerformClick()
            Pump(200)
            Assert.EndsWith("MB", f.l4.Text)
            Assert.Equal(info.TotalPhysicalMemory / 1048576, Val(f.v2.Text), 0)
            Assert.InRange(Val(f.l3.Text) + Val(f.l4.Text), Val(f.v2.Text) - 1, Val(f.v2.Text) + 1)
        End Using
    End Sub

End Class
