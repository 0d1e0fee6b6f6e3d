Public Class Form1

    Private mRow As Integer = 0
    Private newpage As Boolean = True
    Private drag As Boolean
    Private mousex As Integer
    Private mousey As Integer
    Private startingPositionX As Integer
    Private startingPositionY As Integer
    ''' <summary>
    ''' "_Total" is processor time across all processors, scaled to 0 to 100. The first NextValue
    ''' call on this counter returns 0, so the load figure reads 0 until the first tick.
    ''' </summary>
    Private m_PerformanceCounterCPU As New PerformanceCounter("Processor", "% Processor Time", "_Total")
    Private m_PerformanceCounterMem As New PerformanceCounter("Memory", "Available MBytes")
    ''' <summary>
    ''' Runs every 5000 ms, the interval set in the designer.
    ''' </summary>
    Private Sub timer5sec_Tick(sender As Object, e As EventArgs) Handles timer5sec.Tick
        'timer5sec is to dick bout more then the cpu count.
        'As long as performance counters exist in some form or another
        'in the OS this should work down to windows 2000


        'Timer to grab the cpu count using perfmon

        rawcpu.Text = CInt(m_PerformanceCounterCPU.NextValue())

        'set the cpu value
        cpuusage.Value = rawcpu.Text

        ' Used memory as a whole percent, truncated: 2 GB free of 8 GB gives (1 - 0.25) * 100 =
        ' 75. The result stays within 0 to 100, the bar's default range.
        rawMem.Text = Int((((1 - (My.Computer.Info.AvailablePhysicalMemory / My.Computer.Info.TotalPhysicalMemory)) * 100).ToString))
        memusage.Value = rawMem.Text
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'set the top most 
        TopMost = True
        ' On first run nothing is stored, so the window opens at 40, 40.
        startingPositionX = GetSetting("CPUwidget", "Config", "StartLocationX", 40)
        startingPositionY = GetSetting("CPUwidget", "Config", "StartLocationY", 40)

        'set the location
        Location = New Point(startingPositionX, startingPositionY)
        'Gets the computer name
        computername.Text = My.Computer.Name
        'Timer to grab the memory based on microsoft formula divide by total *100 and cut off the decimal crap

        rawMem.Text = Int((((1 - (My.Computer.Info.AvailablePhysicalMemory / My.Computer.Info.TotalPhysicalMemory)) * 100).ToString))

        'set the memusage value
        memusage.Value = rawMem.Text


        'Timer to grab the cpu count using perfmon
        rawcpu.Text = CInt(m_PerformanceCounterCPU.NextValue())

        'set the cpu value
        cpuusage.Value = rawcpu.Text
    End Sub

    ''' <summary>
    ''' Stores the cursor's offset from the window's top-left corner in screen coordinates. Moves
    ''' subtract it so the grabbed point stays under the cursor. For example, cursor X 500 with Left
    ''' 450 gives 50.
    ''' </summary>
    Private Sub Form1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        'Set drag to Ture when mouse is depressed
        drag = True
        'Turn on the menu strip so we can move the window
        MainMenuStrip.Visible = True
        'Get the postion of the mouse and set the mouse x postion
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        'Get the postion of the mouse and set the mouse y postion
        mousey = System.Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub

    ''' <summary>
    ''' The control that got the mouse down captures the mouse, so moves arrive here only when the
    ''' press began on the form itself.
    ''' </summary>
    Private Sub Form1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If drag Then
            Top = Windows.Forms.Cursor.Position.Y - mousey
            Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub

    ''' <summary>
    ''' The position is saved once per drag, on release, not on every move.
    ''' </summary>
    Private Sub Form1_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        'Set the drag to null becuase we are no longer dragging 
        drag = False
        'Save the settings
        SaveSetting("CPUwidget", "Config", "StartLocationX", Me.Location.X.ToString)
        SaveSetting("CPUwidget", "Config", "StartLocationY", Me.Location.Y.ToString)
    End Sub

    ''' <summary>
    ''' End stops the process at once, without raising the form's closing events.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        'Stolen the menu buttom I really dont care it was there for bacon 
        End
    End Sub

    ''' <summary>
    ''' Hides the menu that a mouse press shows.
    ''' </summary>
    Private Sub Form1_LostFocus(sender As Object, e As EventArgs) Handles MyBase.LostFocus
        'Close the menu if not used
        MainMenuStrip.Visible = False
    End Sub

    ''' <summary>
    ''' The bars get their own mouse events, so they repeat the form's drag handlers. Labels have
    ''' none and cannot start a drag.
    ''' </summary>
    Private Sub cpuusage_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cpuusage.MouseDown
        'Set drag to Ture when mouse is depressed
        drag = True
        'Turn on the menu strip so we can move the window
        MainMenuStrip.Visible = True
        'Get the postion of the mouse and set the mouse x postion
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        'Get the postion of the mouse and set the mouse y postion
        mousey = System.Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub

    Private Sub cpuusage_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cpuusage.MouseUp
        'Set the drag to null becuase we are no longer dragging 
        drag = False
        'Save the settings
        SaveSetting("CPUwidget", "Config", "StartLocationX", Me.Location.X.ToString)
        SaveSetting("CPUwidget", "Config", "StartLocationY", Me.Location.Y.ToString)
    End Sub

    Private Sub memusage_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles memusage.MouseDown
        'Set drag to Ture when mouse is depressed
        drag = True
        'Turn on the menu strip so we can move the window
        MainMenuStrip.Visible = True
        'Get the postion of the mouse and set the mouse x postion
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        'Get the postion of the mouse and set the mouse y postion
        mousey = System.Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub

    Private Sub memusage_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles memusage.MouseUp
        'Set the drag to null becuase we are no longer dragging 
        drag = False
        'Save the settings
        SaveSetting("CPUwidget", "Config", "StartLocationX", Me.Location.X.ToString)
        SaveSetting("CPUwidget", "Config", "StartLocationY", Me.Location.Y.ToString)
    End Sub

    Private Sub cpuusage_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cpuusage.MouseMove
        If drag Then
            Top = Windows.Forms.Cursor.Position.Y - mousey
            Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub

    Private Sub memusage_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles memusage.MouseMove
        If drag Then
            Top = Windows.Forms.Cursor.Position.Y - mousey
            Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub
End Class
