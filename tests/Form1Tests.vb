''' <summary>
''' Tests Form1 in this process by showing it, pumping pending messages, and then calling its
''' protected On methods through reflection in place of real input. The start position lives in the
''' CPUwidget/Config settings, which every widget and every test reads and writes. Each test that
''' depends on the position therefore sets or clears it first. Exit is checked in a child process
''' that runs ExitChild.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Raises a control's or component's event through its protected On method, as Windows Forms does.
    ''' </summary>
    Private Shared Sub Raise(target As Object, name As String, e As EventArgs)
        ' The name must match an instance On method found on the target's runtime type or one it
        ' inherits. For example, "Tick" on timer5sec calls OnTick with e.
        target.GetType().GetMethod("On" & name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    Private Shared Function Press() As MouseEventArgs
        Return New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
    End Function

    Private Shared Sub StorePosition(x As Integer, y As Integer)
        SaveSetting("CPUwidget", "Config", "StartLocationX", x)
        SaveSetting("CPUwidget", "Config", "StartLocationY", y)
    End Sub

    ''' <summary>
    ''' DoEvents lets the queued load and show messages run before the test reads the form.
    ''' </summary>
    Private Shared Function ShowWidget() As Form1
        Dim widget As New Form1
        widget.Show()
        Application.DoEvents()
        Return widget
    End Function

    <Fact>
    Public Sub StartOpensAt40x40WhenNothingIsStoredAndShowsTheFigures()
        StorePosition(0, 0)
        ' Storing a value first makes sure the section exists, because DeleteSetting raises an
        ' error when there is nothing to remove.
        DeleteSetting("CPUwidget", "Config")
        Using widget = ShowWidget()
            Assert.Equal(New Point(40, 40), widget.Location)
            Assert.True(widget.TopMost)
            Assert.Equal(Environment.MachineName, widget.computername.Text)
            Assert.Equal(widget.cpuusage.Value.ToString, widget.rawcpu.Text)
            Assert.Equal(widget.memusage.Value.ToString, widget.rawMem.Text)
            Dim info As New Microsoft.VisualBasic.Devices.ComputerInfo
            ' This is the used share of memory in percent. For example, with 4 GB free of 16 GB,
            ' used is 75, so the bar must lie between 73 and 77.
            Dim used = (1 - info.AvailablePhysicalMemory / info.TotalPhysicalMemory) * 100
            Assert.InRange(widget.memusage.Value, used - 2, used + 2)
        End Using
    End Sub

    <Fact>
    Public Sub TickReadsTheFiguresAgain()
        Using widget = ShowWidget()
            widget.rawcpu.Text = "-"
            widget.rawMem.Text = "-"
            widget.cpuusage.Value = 100
            widget.memusage.Value = 100
            Raise(widget.timer5sec, "Tick", EventArgs.Empty)
            Assert.Equal(widget.cpuusage.Value.ToString, widget.rawcpu.Text)
            Assert.Equal(widget.memusage.Value.ToString, widget.rawMem.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PressOnTheFormOrABarDragsTheWindowAndReleaseStoresThePosition()
        StorePosition(100, 100)
        Using widget = ShowWidget()
            For Each grabbed As Control In {widget, widget.cpuusage, widget.memusage}
                Dim start = widget.Location
                ' Hiding the menu first shows that the press itself makes it visible again.
                widget.MainMenuStrip.Visible = False
                Cursor.Position = New Point(start.X + 30, start.Y + 20)
                Raise(grabbed, "MouseDown", Press)
                Assert.True(widget.MainMenuStrip.Visible)
                ' The cursor moves by (50, 25) from where it was pressed, so the window must shift
                ' by the same amount.
                Cursor.Position = New Point(start.X + 80, start.Y + 45)
                Raise(grabbed, "MouseMove", Press)
                Assert.Equal(New Point(start.X + 50, start.Y + 25), widget.Location)
                Raise(grabbed, "MouseUp", Press)
                Assert.Equal(widget.Left, CInt(GetSetting("CPUwidget", "Config", "StartLocationX")))
                Assert.Equal(widget.Top, CInt(GetSetting("CPUwidget", "Config", "StartLocationY")))
                ' A move without a press moves nothing.
                Cursor.Position = New Point(400, 300)
                ' No button is held, so this move must leave the window where the release put it.
                Raise(grabbed, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0))
                Assert.Equal(New Point(start.X + 50, start.Y + 25), widget.Location)
            Next
        End Using
        Using reopened = ShowWidget()
            ' Starting from the stored (100, 100), each of the three drags adds (50, 25), which
            ' gives (250, 175).
            Assert.Equal(New Point(250, 175), reopened.Location)
        End Using
    End Sub

    <Fact>
    Public Sub LosingTheFocusHidesTheMenu()
        Using widget = ShowWidget()
            Raise(widget, "MouseDown", Press)
            Assert.True(widget.MainMenuStrip.Visible)
            Raise(widget, "LostFocus", EventArgs.Empty)
            Assert.False(widget.MainMenuStrip.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ExitEndsTheProcess()
        ' Running under mono in a separate process lets Exit end that process instead of the test
        ' runner.
        Using child = Process.Start(New ProcessStartInfo("mono", """" & New Uri(GetType(ExitChild).Assembly.CodeBase).LocalPath & """") With {.UseShellExecute = False})
            Dim ended = child.WaitForExit(30000)
            ' The child is killed on timeout so that no process is left running before the
            ' assertion fails.
            If Not ended Then child.Kill()
            Assert.True(ended)
            Assert.Equal(0, child.ExitCode)
        End Using
    End Sub
End Class
