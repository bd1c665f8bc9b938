''' <summary>
''' Drives the display form through its timers, private event handlers and menu items, and checks
''' what it shows and what it saves. Each test calls Reset first, sets option globals such as
''' DNLCDMode or DNDelayAutoHideLogo before StartDisplay creates Form1, and calls Finish in a
''' Finally block so that a failed assertion still ends the form. Pump is given a number of seconds
''' and, where a state may only come on a later tick, a condition whose result is asserted. Mouse
''' input goes through CallPrivate on the handlers, and the exit test runs the assembly as a child
''' process whose Driver answers the dialogs.
''' </summary>
Public Class DisplayTests

    ''' <summary>
    ''' The end colour's shade for a load: under 33, 33-65, 66-84, 85 or more.
    ''' </summary>
    Private Shared Function Tier(ByVal load As Integer) As Integer
        ' The lower edge of each band belongs to the higher shade: 32 gives 2, 33 gives 3, 65
        ' gives 3, 66 gives 4, 84 gives 4 and 85 gives 5.
        Return If(load < 33, 2, If(load < 66, 3, If(load < 85, 4, 5)))
    End Function

    <Fact>
    Public Sub TheBarsShowThisMachineAndFollowAnAllocation()
        Reset()
        DNDelayRefresh = 0.25
        Dim f As Form1 = StartDisplay()
        Try
            Pump(3)
            ' Worked: MemTotal 16 GiB with 4 GiB available gives 100 * (1 - 0.25) = 75; the
            ' 3-point margin allows for memory moving between the form's reading and this one.
            Dim memLoad As Double = 100 * (1 - MemInfo("MemAvailable") / MemInfo("MemTotal"))
            ' Swap is added to both sides, so a machine with no swap expects the same value as
            ' memLoad.
            Dim pfLoad As Double = 100 * (1 - (MemInfo("MemAvailable") + MemInfo("SwapFree")) / (MemInfo("MemTotal") + MemInfo("SwapTotal")))
            Assert.InRange(f.PB2.Value, memLoad - 3, memLoad + 3)
            Assert.InRange(f.PB3.Value, pfLoad - 3, pfLoad + 3)
            Assert.InRange(f.PB1.Value, 0, 100)
            Assert.Equal(f.PB1.Value, DBPB1Val)
            Assert.True(f.PB1.Show_Percent And f.PB2.Show_Percent)
            ' The RAM bar's end colour must be the shade that Tier picks for the value the bar
            ' shows.
            Assert.Equal(DNCol(DBPB2Color, Tier(f.PB2.Value)), f.PB2.Gradient_Fill_2)

            ' One core kept busy counts as its share of all the cores, whichever core it is.
            Dim busy As Process = Process.Start(New ProcessStartInfo("taskset", "-c " & (Environment.ProcessorCount - 1) & " sh -c ""while :; do :; done""") With {.UseShellExecute = False})
            Try
                Pump(2.5)
                Assert.InRange(f.PB1.Value, 100 \ Environment.ProcessorCount - 5, 100)
            Finally
                ' Killing the loop in Finally stops it from running on after a failed assertion.
                busy.Kill()
            End Try
            ' A repaint of the bar's panel draws the bar again.
            Dim shot As New Bitmap(f.PB1.pnlBar.Width, f.PB1.pnlBar.Height)
            f.PB1.pnlBar.DrawToBitmap(shot, New Rectangle(Point.Empty, shot.Size))
            ' Pixel (1, 1) must differ from the bar's BackColor, which shows that the panel
            ' painted the bar rather than only its background.
            Assert.NotEqual(f.PB1.BackColor.ToArgb(), shot.GetPixel(1, 1).ToArgb())

            ' A tenth of the memory, touched, raises the RAM bar within a refresh or two.
            Dim before As Integer = f.PB2.Value
            Dim blocks As New List(Of Byte())
            For i As Integer = 1 To CInt(MemInfo("MemTotal") * 1024 / 10 / (256 << 20))
                ' The upper bound makes the array 256 MiB plus one byte. Writing one byte every
                ' 4096 bytes touches each page, so the memory is actually committed and leaves
                ' MemAvailable.
                Dim block(256 << 20) As Byte
                For j As Integer = 0 To block.Length - 1 Step 4096
                    block(j) = 1
                Next
                blocks.Add(block)
            Next
            ' A rise of at least 7 points is required after touching the blocks.
            Assert.True(Pump(5, Function() f.PB2.Value >= before + 7), "RAM bar stayed at " & f.PB2.Value)
            ' Keeps the blocks reachable until after the assertion, so the collector cannot free
            ' them while the bar is being checked.
            GC.KeepAlive(blocks)
        Finally
            Finish(f)
        End Try
    End Sub

    <Fact>
    Public Sub LoadTiersPickTheEndColourAndLinearUsesTheFirst()
        Reset()
        Dim f As Form1 = StartDisplay()
        Try
            Dim ends As New List(Of Color)
            InSettings(f, Sub(s)
                              ' With the timer off, only the explicit calls below tick, so each
                              ' band is coloured from exactly the value set just before.
                              s.Timer3.Enabled = False
                              For Each load As Integer In {32, 33, 65, 66, 84, 85}
                                  DBPB1Val = load
                                  ' The band comes from the value that the previous tick set.
                                  CallPrivate(s, "Timer3_Tick", s.Timer3, EventArgs.Empty)
                                  CallPrivate(s, "Timer3_Tick", s.Timer3, EventArgs.Empty)
                                  ends.Add(s.PB1bis.Gradient_Fill_2)
                              Next
                              ' With colour type 2 a single tick is enough; the expected end
                              ' colour is shade 1 whatever the load, which is still 85 from the
                              ' last pass.
                              DBPB1ColorType = 2
                              CallPrivate(s, "Timer3_Tick", s.Timer3, EventArgs.Empty)
                              ends.Add(s.PB1bis.Gradient_Fill_2)
                          End Sub)
            Dim c As Integer = DBPB1Color
            ' The six tier shades are those Tier gives for 32, 33, 65, 66, 84 and 85, and shade 1
            ' follows for the linear type.
            Assert.Equal({DNCol(c, 2), DNCol(c, 3), DNCol(c, 3), DNCol(c, 4), DNCol(c, 4), DNCol(c, 5), DNCol(c, 1)}, ends)
        Finally
            Finish(f)
        End Try
    End Sub

    <Fact>
    Public Sub LedModeWritesCpuAndRamInDots()
        Reset()
        ' LED mode shows the dot-matrix labels in place of the bars, as the next assertions check.
        DNLCDMode = True
        Dim f As Form1 = StartDisplay()
        Try
            Pump(2.5)
            Assert.True(f.LbDotMatrix1.Visible And Not f.PB1.Visible)
            Assert.Matches("^CPU \d{1,3}%$", f.LbDotMatrix1.Text)
            Dim ram As String = "RAM " & f.PB2.Value & "%"
            Assert.Equal(ram, f.LbDotMatrix2.Text)
            ' Each character is 6 dots of 4 pixels; shorter texts move 12 pixels right per character.
            Assert.Equal(Len(ram) * 24, f.LbDotMatrix2.Width)
            ' Worked: "RAM 42%" has 7 characters, so it is 168 pixels wide and starts at 7 + 12 *
            ' 1 = 19; "RAM 100%" has 8, so it starts at 7.
            Assert.Equal(7 + 12 * (8 - Len(ram)), f.LbDotMatrix2.Left)
            Assert.Equal(Color.Red.ToArgb(), f.LbDotMatrix1.OnColor.ToArgb())
            Assert.Equal(Color.MediumBlue.ToArgb(), f.LbDotMatrix2.OnColorShadow.ToArgb())

            ' A lit dot of "R" (its top-left) and an unlit one (the top row's last dot).
            Dim shot As New Bitmap(f.LbDotMatrix2.Width, f.LbDotMatrix2.Height)
            f.LbDotMatrix2.DrawToBitmap(shot, New Rectangle(Point.Empty, shot.Size))
            Assert.Equal(Color.Cyan.ToArgb(), shot.GetPixel(1, 1).ToArgb())
            Assert.Equal(Color.DimGray.ToArgb(), shot.GetPixel(4 * 4 + 1, 1).ToArgb())
        Finally
            Finish(f)
        End Try
    End Sub

    <Fact>
    Public Sub TheDisplayIsDraggedLockedHiddenAndComesBackWhereItWas()
        Reset()
        Dim f As Form1 = StartDisplay()
        Try
            ' The press is 20, 10 inside the form, so after the cursor moves to 320, 240 the form
            ' must sit at 300, 230, keeping that offset.
            Cursor.Position = New Point(f.Left + 20, f.Top + 10)
            CallPrivate(f, "Panel1_MouseDown", f.Panel1, New MouseEventArgs(MouseButtons.Left, 1, 20, 10, 0))
            Cursor.Position = New Point(320, 240)
            Pump(0.3)
            CallPrivate(f, "Panel1_MouseMove", f.Panel1, New MouseEventArgs(MouseButtons.Left, 0, 0, 0, 0))
            CallPrivate(f, "Panel1_MouseUp", f.Panel1, New MouseEventArgs(MouseButtons.Left, 1, 20, 10, 0))
            Assert.Equal(New Point(300, 230), f.Location)
            Assert.Equal("300", Setting("DNPosL"))

            f.MenuItem4.PerformClick()
            Assert.Equal("Unlock Display Position", f.MenuItem4.Text)
            Assert.Equal("True", Setting("DNPosLocked"))
            ' While locked, the same press and move must leave the form where it was.
            CallPrivate(f, "Panel1_MouseDown", f.Panel1, New MouseEventArgs(MouseButtons.Left, 1, 20, 10, 0))
            Cursor.Position = New Point(100, 100)
            CallPrivate(f, "Panel1_MouseMove", f.Panel1, New MouseEventArgs(MouseButtons.Left, 0, 0, 0, 0))
            Assert.Equal(New Point(300, 230), f.Location)
            f.MenuItem4.PerformClick()
            Assert.Equal("Lock Display Position", f.MenuItem4.Text)

            f.MenuItem5.PerformClick()
            Assert.Equal("Show Display", f.MenuItem5.Text)
            Assert.True(Pump(2, Function() Not f.Visible))
            f.MenuItem5.PerformClick()
            Assert.True(Pump(2, Function() f.Visible))
            ' A right click hides it too.
            CallPrivate(f, "Panel1_MouseDown", f.Panel1, New MouseEventArgs(MouseButtons.Right, 1, 20, 10, 0))
            Assert.True(Pump(2, Function() Not f.Visible))
        Finally
            Finish(f)
        End Try
        ' Rereading the saved settings makes the new form take its place and hidden state from
        ' what the first form stored.
        LoadSettings()
        Dim again As Form1 = StartDisplay()
        Finish(again)
        Assert.Equal(New Point(300, 230), again.Location)
        Assert.False(again.Visible)
    End Sub

    <Fact>
    Public Sub TheMenusExitEndsTheProgram()
        For Each scenario As String In {"exit", "settings-exit"}
            Dim home As String = IO.Path.Combine(Work, scenario)
            ' The scenario name picks the matching case in Driver.Main, and each child gets its
            ' own home folder so their settings stay apart.
            Dim p As Process = Child(scenario, home)
            Assert.True(p.WaitForExit(30000), scenario & " did not end the program")
        Next
    End Sub

    <Fact>
    Public Sub AutoHideShrinksAfterTheIdleTimeAndAClickRestores()
        ' Both hide modes are run, since the smooth one ends one pixel lower than the plain one.
        For Each smooth As Boolean In {False, True}
            Reset()
            DNDelayAutoHideLogo = 1
            DNSmmothHide = smooth
            DNHideSpeed = "Fast ++"
            Dim f As Form1 = StartDisplay()
            Try
                Dim full As Integer = f.Height
                Assert.True(Pump(6, Function() DNHidden), "not hidden")
                Assert.Equal(If(smooth, full - 21, full - 20), f.Height)
                Assert.False(f.PictureBox1.Visible)
                ' A left press on the panel must show the display again at once, at its full
                ' height.
                CallPrivate(f, "Panel1_MouseDown", f.Panel1, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                Assert.False(DNHidden)
                Assert.Equal(full, f.Height)
            Finally
                Finish(f)
            End Try
        Next
    End Sub

End Class
