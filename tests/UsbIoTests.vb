Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

' One board stand-in and one USB_IO module serve the whole process, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The board file that the board stand-in plays.
Friend Module Board
    Friend ReadOnly BoardFile As String = Path.Combine(Path.GetTempPath(), "usbiomau-tests-board.txt")

    ' Status byte 0, then input ports 0 to 7; the outputs written so far are forgotten.
    Friend Sub Plug(ByVal ParamArray values() As Integer)
        ' The values go out space-separated, so Plug(0, 5, ...) gives a file that starts "0 5".
        ' The ".out" file is deleted so that Outputs reads only what was written after this call;
        ' until the next write, File.ReadAllText throws FileNotFoundException.
        File.WriteAllText(BoardFile, String.Join(" ", values))
        File.Delete(BoardFile & ".out")
        Environment.SetEnvironmentVariable("USBIO_BOARD", BoardFile)
    End Sub

    ' The 8 output ports that last reached the board.
    Friend Function Outputs() As String
        Return File.ReadAllText(BoardFile & ".out").Trim()
    End Function

    Friend Function BoardIsOpen() As Boolean
        Dim command(3) As Byte
        Dim written As Integer
        ' A 4-byte all-zero command is written through USB_IO.WriteFile on hCMD, and any nonzero
        ' result is taken to mean the board is still open.
        Return USB_IO.WriteFile(USB_IO.hCMD, command(0), 4, written, 0) <> 0
    End Function
End Module

''' <summary>
''' xUnit creates a new instance for each test, so every test gets a fresh Plug and a shown window.
''' </summary>
Public Class WindowTests
    Implements IDisposable

    Private ReadOnly window As FrmUsbIo

    Public Sub New()
        ' Input port 0 holds 5, binary 101, which the timer test expects to see as " 1 0 1 0 0 0 0
        ' 0".
        Plug(0, 5, 0, 0, 0, 0, 0, 0, 0)
        ' This is the project's default FrmUsbIo instance, the same one MyApplication makes the
        ' main form.
        window = Global.USBIOMAU.My.MyProject.Forms.FrmUsbIo
        window.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The guard is needed because Closing_the_window_closes_the_board has already closed the
        ' form, so Close is not called twice.
        If Not window.IsDisposed Then window.Close()
    End Sub

    ' Lets Timer1 (50 ms) tick a few times.
    Private Shared Sub Pump()
        Dim until As Date = Date.Now.AddMilliseconds(250)
        While Date.Now < until
            ' DoEvents lets the timer's messages run. In 250 ms at 50 ms per tick, the labels
            ' refresh several times.
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
    End Sub

    ' A left press on an OUT label, x twips from its left edge and 75 twips down.
    Private Sub Press(ByVal port As Short, ByVal twips As Integer)
        ' OnMouseDown is protected, so it is called through reflection. That raises the label's
        ' MouseDown, which LabelArray passes on with the label as sender.
        Dim onMouseDown As MethodInfo = GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' The conversion uses the screen's DPI. At 96 DPI, PressBit(1, 1) gives 249 twips, and 249
        ' × 96 / 1440 = 16.6, which CInt rounds to 17 pixels.
        Dim x As Integer = CInt(VB6.TwipsToPixelsX(twips))
        onMouseDown.Invoke(window.lblOut(port), New Object() {New MouseEventArgs(MouseButtons.Left, 1, x, CInt(VB6.TwipsToPixelsY(75)), 0)})
    End Sub

    ' The middle of bit column "bit" of an OUT label, 152 twips a column.
    Private Sub PressBit(ByVal port As Short, ByVal bit As Integer)
        ' The label has a 7-twip left margin, then 152-twip columns, and each press lands 90 twips
        ' into its column. Bit 0 is hit at 97 twips and bit 7 at 1161.
        Press(port, 7 + 152 * bit + 90)
    End Sub

    Private Sub AssertClosed()
        Assert.False(window.Timer1.Enabled)
        For port As Short = 0 To 7
            For Each label As Label In {window.lblOut(port), window.lblInp(port)}
                ' ToOle returns BGR order, so &H808080 is grey whichever way the bytes are read.
                Assert.Equal(&H808080, ColorTranslator.ToOle(label.ForeColor))
                Assert.False(label.Enabled)
            Next
        Next
        Assert.False(BoardIsOpen())
    End Sub

    <Fact>
    Public Sub Starts_closed()
        Assert.Equal("UsbIom", window.Text)
        AssertClosed()
    End Sub

    <Theory>
    <InlineData(0, 3)>
    <InlineData(1, 7)>
    Public Sub Open_clears_the_outputs_and_enables_the_ports_that_the_status_allows(ByVal status As Integer, ByVal lastPort As Integer)
        ' The status byte becomes ExtIoF. Status 0 enables ports 0 to 3, and status 1 enables all
        ' 8.
        Plug(status, 0, 0, 0, 0, 0, 0, 0, 0)
        window.cmdOpen.PerformClick()
        ' Port 2 is written with 9 before closing and reopening, so the test can show that the
        ' reopen zeroes both the board output and PortQinp.
        USB_IO.PortOut(2, 9)
        window.cmdClose.PerformClick()
        window.cmdOpen.PerformClick()
        Assert.Equal(CShort(status), USB_IO.ExtIoF)
        Assert.Equal("0 0 0 0 0 0 0 0", Outputs())
        Assert.Equal(0S, USB_IO.PortQinp(2))
        For port As Short = 0 To 7
            ' In OLE's BGR order, &HFFFF is yellow and &HFFFF00 is cyan.
            Assert.Equal(&HFFFF, ColorTranslator.ToOle(window.lblOut(port).ForeColor))
            Assert.Equal(&HFFFF00, ColorTranslator.ToOle(window.lblInp(port).ForeColor))
            Assert.Equal(port <= lastPort, window.lblOut(port).Enabled)
            Assert.Equal(port <= lastPort, window.lblInp(port).Enabled)
        Next
        Assert.True(window.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub Timer_shows_inputs_and_outputs_bit_0_leftmost()
        window.cmdOpen.PerformClick()
        USB_IO.PortOut(2, 3)
        Pump()
        Assert.Equal(" 1 0 1 0 0 0 0 0", window.lblInp(0).Text)
        Assert.Equal(" 0 0 0 0 0 0 0 0", window.lblInp(1).Text)
        Assert.Equal(" 1 1 0 0 0 0 0 0", window.lblOut(2).Text)
    End Sub

    <Fact>
    Public Sub A_press_on_a_bit_turns_it_on_or_off_and_keeps_the_other_bits()
        window.cmdOpen.PerformClick()
        USB_IO.PortOut(1, 5)
        Pump()
        ' Port 1 holds 5 (101). Pressing bit 1 sets it, giving 7, and then pressing bit 2 clears
        ' it, giving 3.
        PressBit(1, 1)
        Assert.Equal("0 7 0 0 0 0 0 0", Outputs())
        Pump()
        PressBit(1, 2)
        Assert.Equal("0 3 0 0 0 0 0 0", Outputs())
    End Sub

    <Fact>
    Public Sub A_press_outside_the_bit_columns_changes_nothing()
        window.cmdOpen.PerformClick()
        USB_IO.PortOut(0, 5)
        Pump()
        ' The first press lands only 10 twips into column 1, and the second lands in a ninth
        ' column past bit 7. The test expects neither to change port 0 from 5.
        Press(0, 7 + 152 + 10)
        Press(0, 7 + 152 * 8 + 90)
        Assert.Equal("5 0 0 0 0 0 0 0", Outputs())
    End Sub

    <Theory>
    <InlineData(0, "1 2 3 4 0 0 0 0")>
    <InlineData(1, "1 2 3 4 5 6 7 8")>
    Public Sub InPort_to_OutPort_copies_ports_4_to_7_only_with_ExtIoF(ByVal status As Integer, ByVal expected As String)
        ' With status 0, only ports 0 to 3 are copied across, so ports 4 to 7 stay 0.
        Plug(status, 1, 2, 3, 4, 5, 6, 7, 8)
        window.cmdOpen.PerformClick()
        window.CmdOutTest.PerformClick()
        Assert.Equal(expected, Outputs())
    End Sub

    <Fact>
    Public Sub All_Out_Clr_sets_every_output_port_to_0()
        Plug(1, 0, 0, 0, 0, 0, 0, 0, 0)
        window.cmdOpen.PerformClick()
        ' Port 7 is written here, which is reachable only because status 1 was plugged above.
        USB_IO.PortOut(7, 9)
        window.CmdOutClr.PerformClick()
        Assert.Equal("0 0 0 0 0 0 0 0", Outputs())
        Assert.Equal(0S, USB_IO.PortQinp(7))
    End Sub

    <Fact>
    Public Sub Close_stops_polling_closes_the_board_and_greys_the_labels()
        window.cmdOpen.PerformClick()
        window.cmdClose.PerformClick()
        AssertClosed()
    End Sub

    <Fact>
    Public Sub Closing_the_window_closes_the_board()
        window.cmdOpen.PerformClick()
        window.Close()
        Assert.False(BoardIsOpen())
    End Sub
End Class

Public Class BoardModuleTests
    Implements IDisposable

    Public Sub New()
        ' Port 0 holds &H80 and port 1 holds 4, which gives the InPoint checks below their values.
        Plug(0, &H80, 4, 0, 0, 0, 0, 0, 0)
        USB_IO.USB_Open()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing in Dispose means each test starts from its own USB_Open.
        USB_IO.USB_Close()
    End Sub

    <Fact>
    Public Sub PortQinp_gives_the_value_last_written()
        USB_IO.PortOut(3, 200)
        Assert.Equal(200S, USB_IO.PortQinp(3))
    End Sub

    <Fact>
    Public Sub InPoint_counts_points_from_1_through_the_ports()
        ' Points are numbered from 1, eight to a port. Point 8 is port 0 bit 7 (128), point 9 is
        ' port 1 bit 0 (0), and point 11 is port 1 bit 2 (4).
        Assert.Equal(128, CInt(USB_IO.InPoint(8)))
        Assert.Equal(0, CInt(USB_IO.InPoint(9)))
        Assert.Equal(4, CInt(USB_IO.InPoint(11)))
    End Sub

    <Fact>
    Public Sub Serial_text_comes_back_through_the_loopback_and_empty_text_sends_nothing()
        USB_IO.SciComOpen(1)
        USB_IO.SendSci("")
        USB_IO.SendSci("HELLO")
        USB_IO.ReciveSci()
        ' Rxd must begin with HELLO followed by a 0 byte, which would fail if the empty send had
        ' put anything on the line.
        Assert.Equal("HELLO" & Chr(0), System.Text.Encoding.ASCII.GetString(USB_IO.Rxd, 0, 6))
        USB_IO.SciComClose()
    End Sub
End Class
