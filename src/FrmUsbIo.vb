' Drives an eight-port USB I/O device through USB_IO and shows each port as a row of bit labels.
' Open reads the MCU status to learn whether ports 4–7 exist, sets up the labels, then starts
' Timer1, whose ticks read inputs and redraw input and output bits. Clicking an output label
' toggles the clicked bit, and two buttons write or clear port outputs, limited to ports 0–3
' unless ExtIoF, set on open, is non-zero. Every close path stops Timer1 before calling USB_Close.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class FrmUsbIo

    Public Sndn As Integer
    '---------------------------------------------------
    Private Sub FrmUsbIo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Top = VB6.TwipsToPixelsY(500)
        Left = VB6.TwipsToPixelsX(200)
        Timer1.Enabled = False
        ' Starts in the closed state, with the timer off and all labels grey and disabled.
        cmdClose_Click(cmdClose, New System.EventArgs())
    End Sub

    Private Sub FrmUsbIo_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Timer1.Enabled = False

        USB_IO.USB_Close() 'USB_IO CLOSE
    End Sub

    Private Sub FrmUsbIo_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False

        USB_IO.USB_Close() 'USB_IO CLOSE

    End Sub

    Private Sub cmdOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOpen.Click
        Dim ItemNo As Short
        USB_IO.USB_Open() 'USB_IO OPEN

        USB_IO.GetStatus()                    'get mcu status
        ' Bit 0 of the first status byte is the extended I/O flag; non-zero makes ports 4–7
        ' usable.
        USB_IO.ExtIoF = (USB_IO.Status_data(0) And 1S) 'get EXTIO Flag
        For ItemNo = 0 To 7
            ' FromOle reads &HBBGGRR, so &HFFFF gives yellow for outputs and &HFFFF00 gives cyan
            ' for inputs.
            lblOut(ItemNo).ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFFF)
            lblOut(ItemNo).Enabled = False
            lblInp(ItemNo).ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFFF00)
            lblInp(ItemNo).Enabled = False
        Next ItemNo
        If USB_IO.ExtIoF <> 0 Then
            For ItemNo = 0 To 7
                lblOut(ItemNo).Enabled = True
                lblInp(ItemNo).Enabled = True
            Next ItemNo
        Else
            For ItemNo = 0 To 3
                lblOut(ItemNo).Enabled = True
                lblInp(ItemNo).Enabled = True
            Next ItemNo
            For ItemNo = 4 To 7
                lblOut(ItemNo).Enabled = False
                lblInp(ItemNo).Enabled = False
            Next ItemNo
        End If
        ' Polling starts only after the labels are configured for the detected port count.
        Timer1.Enabled = True
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Dim ItemNo As Short

        ' The timer is stopped first so that no tick reads the device after it is closed.
        Timer1.Enabled = False
        USB_IO.USB_Close() 'USB_IO CLOSE

        For ItemNo = 0 To 7
            lblOut(ItemNo).ForeColor = System.Drawing.ColorTranslator.FromOle(&H808080)
            lblOut(ItemNo).Enabled = False
            lblInp(ItemNo).ForeColor = System.Drawing.ColorTranslator.FromOle(&H808080)
            lblInp(ItemNo).Enabled = False
        Next ItemNo
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Dim InpData As String
        Dim ItemNo, BitNo As Short
        Dim GetData As Boolean

        USB_IO.GetInPort()

        '[READ PORT DATA]
        For ItemNo = 0 To 15 Step 2
            ' ItemNo steps 0,2,…,14, so ItemNo \ 2 is port 0–7. Likewise BitNo \ 2 is bit 0–7,
            ' drawn as two characters at BitNo+1; for example, bit 3 goes at characters 7–8. Mid
            ' overwrites in place, so the label text must already be at least 16 characters.
            InpData = lblInp(ItemNo \ 2).Text
            For BitNo = 0 To 15 Step 2
                GetData = (USB_IO.Block_Inp_data(ItemNo \ 2) And (2 ^ (BitNo \ 2)))
                If GetData Then
                    Mid(InpData, BitNo + 1, 2) = " 1"
                Else
                    Mid(InpData, BitNo + 1, 2) = " 0"
                End If
            Next BitNo
            lblInp(ItemNo \ 2).Text = InpData
        Next ItemNo
        For ItemNo = 0 To 15 Step 2
            InpData = lblOut(ItemNo \ 2).Text
            For BitNo = 0 To 15 Step 2
                ' Output bits come from Out_Resv as kept by USB_IO, not from a device read.
                GetData = (USB_IO.Out_Resv(ItemNo \ 2) And (2 ^ (BitNo \ 2)))
                If GetData Then
                    Mid(InpData, BitNo + 1, 2) = " 1"
                Else
                    Mid(InpData, BitNo + 1, 2) = " 0"
                End If
            Next BitNo
            lblOut(ItemNo \ 2).Text = InpData
        Next ItemNo

    End Sub

    Private Sub lblOut_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblOut.MouseDown
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short = lblOut.GetIndex(eventSender)
        Dim data As String
        Dim xpn, ypn As Single
        Dim xpo, ypo As Single
        Dim xed, yed As Short
        Dim xn, ybit As Single
        Dim pitch As Single
        ' LBL X:24-168  Y:24-144 
        pitch = 152
        xn = X - 7
        ybit = Y
        xpn = (xn \ pitch) * 2
        xpo = xn Mod pitch
        If (24 <= xpo And xpo <= 168 And xpn <= 14) Then
            xed = &HFFFFS
        End If
        ypn = ybit \ pitch
        ypo = ybit Mod pitch
        ' Only the first row (ypn=0) counts, and only for Y offsets 24–144 within it.
        If (24 <= ypo And ypo <= 144 And ypn = 0) Then
            yed = &HFFFFS
        End If
        ' xed and yed are &HFFFF (−1) on a hit and 0 otherwise, so the And is true only when both
        ' axes hit.
        If (xed And yed) Then
            data = lblOut(Index).Text
            ' The toggle decides from the displayed text, which the timer refreshes from Out_Resv.
            If Mid(data, xpn + 1, 2) = " 0" Then
                USB_IO.BitOn(Index, xpn \ 2)
            Else
                USB_IO.BitOff(Index, xpn \ 2)
            End If
            Beep()
        End If
        'BITデータの判定方法
        ' 値 ^ (ビット No \ 2) とデータ論理積をとり
        '１->ON,0->Off( 7->0)
    End Sub

    '---------------------------------------------------

    Private Sub CmdOutTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdOutTest.Click
        Dim cmd_port As Short
        For cmd_port = 0 To 3
            ' Writes each port's value from PortIinp; ports 4–7 are written only when ExtIoF is
            ' set.
            USB_IO.PortOut(cmd_port, USB_IO.PortIinp(cmd_port))
        Next cmd_port
        If USB_IO.ExtIoF Then
            For cmd_port = 4 To 7
                USB_IO.PortOut(cmd_port, USB_IO.PortIinp(cmd_port))
            Next cmd_port
        End If
    End Sub

    '---------------------------------------------------

    Private Sub CmdOutClr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdOutClr.Click
        Dim cmd_port As Short
        For cmd_port = 0 To 3
            ' Clears every available port to 0, using the same port range as the test button.
            USB_IO.PortOut(cmd_port, &H0S)
        Next cmd_port
        If USB_IO.ExtIoF Then
            For cmd_port = 4 To 7
                USB_IO.PortOut(cmd_port, &H0S)
            Next cmd_port
        End If
    End Sub
End Class
