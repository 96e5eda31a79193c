Module USB_IO
'******** ADK-USB-I/O v3 Module for Visual Basic ************************************
'                     08-30-2000
'*************************************************************************************
'*******************  "UsbIo_Open()"  (in AdkUsbIo.dll File) *************************
'*  Purpose   : Search a USB interface board currently connected at one of USB ports.
'*  Parameter :  none
'*  Return    : (VB) "hUSB" is returned as the "Open" handle.   v3  +++++++++++++++
'*  Note      : The handle is used in below functions as an argument the function needs.
'                 AdkUsbIo.dll looks for an interface board recognized by the
'                 commom Vendor ID (1395h) and Product ID (0009h).
'*************************************************************************************
Declare Function UsbIo_Open Lib "AdkUsbIo.DLL" () As Integer
'=======================================================================================
'*******************  "UsbIo_Open_mask()"  (in AdkUsbIo.dll File) ********************
'  Purpose   : Search a USB interface board currently connected at one of USB ports.
'  Parameter : 
'       -> flag  : Bit-mask pattern to pick up the Class, SubClass, Vendor, Product or bcdDevice
'                  of USB Device Descriptor.
'       -> Class : Class code of USB Device Ddscriptor. 
'       -> SubClass :  Sub-Class code of USB Device Ddscriptor.
'       -> Vendor : Vendor ID of USB Device Ddscriptor. (2861 is set for ADC USB I/Os)
'       -> Product : Product ID of USB Device Ddscriptor. (0010h is for USI-0403 I/O)
'       -> bcdDevice: Device release number  of USB Device Ddscriptor.
'                
'  Return    : (VB) "hUSB" is returned as the "Open" Handle. v3  ++++++++++++++++
'*************************************************************************************
Declare Function UsbIo_Open_mask Lib "AdkUsbIo.DLL" (ByVal flag As Integer, ByVal [Class] As Byte, ByVal SubClass As Byte, ByVal Vendor As Short, ByVal Product As Short, ByVal bcdDevice As Byte) As Integer
''' <summary>
''' Only the vendor and product fields are compared when opening, because USB_Open passes
''' MASK_VENDOR Or MASK_PRODUCT; class, subclass and bcdDevice are passed as 0 and ignored.
''' </summary>
Public Const Vendor As Short = &HB1D  '  B1D
Public Const Product As Short = &H10  '  10 for ADC USB-IO
''' <summary>
''' The masks are single bits that are combined with Or, for example MASK_VENDOR Or MASK_PRODUCT =
''' &amp;H4 Or &amp;H8 = &amp;HC.
''' </summary>
Public Const MASK_NO As Short = &H0       ' v3
Public Const MASK_CLASS As Short = &H1    'Reserved for Device Class
Public Const MASK_SUBCLASS As Short = &H2 'Reserved for Device Sub Class
Public Const MASK_VENDOR As Short = &H4   'Reserved for Vendor ID
Public Const MASK_PRODUCT As Short = &H8  'Reserved for Product ID
Public Const MASK_BCDDEVICE As Short = &H10 'Reserved for BCD Device  v3
Public ExtIoF, XtalF As Short
'=======================================================================================
'*******************  "UsbIo_Close()"  (in AdkUsbIo.dll File) ************************
'  Purpose   : Close the USB Device
'  Parameter : 
'      -> hUSB : Handle of the Device to be closed.
'                hUSB is the only one parameter.
'                You can cose in the same way at subsequent function.
'*************************************************************************************
Declare Function UsbIo_Close Lib "AdkUsbIo.DLL" (ByVal hUSB As Integer) As Integer
'=======================================================================================
'*******************  "UsbIo_OpenPipe()"  (in AdkUsbIo.dll File) *********************
'  Purpose   :  Open handle at a specified pipe (End Point).
'  Parameter :  
'      -> hUSB : Handle of the Device Opened by UsbIo_Open().
'      -> Interface_num :  Interface Number (0)
'      -> pipe_num : End Point Number E.P.(0-5)  <== this number set-up when config 
'      -> Return : (WIN)  Open handle or -1(Error)          v3  ++++++++++++
'*************************************************************************************
Declare Function UsbIo_OpenPipe Lib "AdkUsbIo.DLL" (ByVal hUSB As Integer, ByVal Interface_num As Byte, ByVal pipe_num As Byte) As Integer

''' <summary>
''' Buffers are passed as their first element ByRef, and the byte count is taken from there, so the
''' count must not exceed the array length.
''' </summary>
Declare Function WriteFile Lib "kernel32" (ByVal hFile As Integer, ByRef lpBuffer As Byte, ByVal nNumberOfBytesToWrite As Integer, ByRef lpNumberOfBytesWritten As Integer, ByVal lpOverlapped As Integer) As Integer
Declare Function ReadFile Lib "kernel32" (ByVal hFile As Integer, ByRef lpBuffer As Byte, ByVal nNumberOfBytesToRead As Integer, ByRef lpNumberOfBytesRead As Integer, ByVal lpOverlapped As Integer) As Integer
Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer
Declare Function GetTickCount Lib "kernel32" () As Integer
''' <summary>
''' VB.NET bounds are upper indices, so these arrays hold 5, 9, 9 and 33 bytes, while the reads use
''' only the first 4, 8 and 32.
''' </summary>
Public Status_data(4) As Byte
Public Block_Inp_data(8) As Byte
Public Out_Resv(8) As Byte
''' <summary>
''' Pipe roles are 0 for status replies, 1 for commands, 2 for serial receive, 3 for output ports, 4
''' for input ports and 5 for serial send.
''' </summary>
Public hUSB, hCMD, rCMD, hCNT, hSTA, hTXDT, hRXDT As Integer
Public Rxd(32) As Byte
'*************************************************************************
Public Sub USB_Open()

    ' ====== opens handles (pipe 0 to 5) =======
    '    v3  ++++++++++++++++++     
       hUSB = UsbIo_Open_mask(MASK_VENDOR Or MASK_PRODUCT, 0, 0, Vendor, Product, 0) 'Vender ID=&HB1D ,Product = 10
       ' On any failure here the later handles keep their previous values and AllInit is skipped.
       If hUSB = -1 Then
           Beep()
            MsgBox("USB I/O board is not found")
         Exit Sub
       End If
    '       +++++++++++++++++++++++++++++++++++++
    '    v3  +++++++++++++++++++++++++++++++++++++
    '
    
      rCMD = UsbIo_OpenPipe(hUSB, 0, 0)      ' pipe 0
      If rCMD = -1 Then
         MsgBox("Can not open pipe 0")
         Exit Sub
      End If
      hCMD = UsbIo_OpenPipe(hUSB, 0, 1)      ' pipe 1
      If hCMD = -1 Then
         MsgBox("Can not open pipe 1")
         Exit Sub
      End If
      hRXDT = UsbIo_OpenPipe(hUSB, 0, 2)     ' pipe 2
      If hRXDT = -1 Then
         MsgBox("Can not open pipe 2")
         Exit Sub
      End If
      hCNT = UsbIo_OpenPipe(hUSB, 0, 3)      ' pipe 3
      If hCNT = -1 Then
         MsgBox("Can not open pipe 3")
         Exit Sub
      End If
      hSTA = UsbIo_OpenPipe(hUSB, 0, 4)      ' pipe 4
      If hSTA = -1 Then
         MsgBox("Can not open pipe 4")
         Exit Sub
      End If
      hTXDT = UsbIo_OpenPipe(hUSB, 0, 5)     ' pipe 5
      If hTXDT = -1 Then
         MsgBox("Can not open pipe 5")
         Exit Sub
      End If
      ' === inistialize the USB-IO board ports =======
        AllInit()
 
End Sub
''' <summary>
''' Pipe handles are closed with CloseHandle and the device handle is closed last with UsbIo_Close.
''' </summary>
Public Sub USB_Close()
' closes handles (pipe 0 to 5)
      CloseHandle(rCMD)
      CloseHandle(hCMD)
      CloseHandle(hRXDT)
      CloseHandle(hCNT)
      CloseHandle(hSTA)
      CloseHandle(hTXDT)
      UsbIo_Close(hUSB)
End Sub
Public Sub AllInit()
' Clear all data out ports
' writes 00 on all out ports
    Dim Control_data(8) As Byte
    Dim BytesWritten As Integer
    Dim RV, k As Short
    For k = 0 To 8
        Control_data(k) = 0
        Out_Resv(k) = 0
    Next k
    ' Eight zero bytes are sent, one for each out port 0-7, and Out_Resv is cleared to match.
    RV = WriteFile(hCNT, Control_data(0), 8, BytesWritten, 0)
    If RV = 0 Then
        ErrMs(1)
    End If
End Sub
''' <summary>
''' Out_Resv holds the last value written to each port 0-7. Every write sends all eight ports, so
''' the other ports keep their outputs. DT must be 0-255 or the Byte conversion overflows.
''' </summary>
Public Sub PortOut(ByRef PT As Short, ByRef DT As Short)
' writes data DT on port PT
    Dim Control_data(16) As Byte
    Dim BytesWritten As Integer
    Dim RV, k As Short
    If PT > 7 Then Exit Sub
    Control_data(PT) = DT
    Out_Resv(PT) = Control_data(PT)
    For k = 0 To 7
        Control_data(k) = Out_Resv(k)
    Next k
    ' Schreibvorgang in Pipe 3
    RV = WriteFile(hCNT, Control_data(0), 16, BytesWritten, 0)
    If RV = 0 Then
        ErrMs(1)
    End If
End Sub

Public Function PortQinp(ByRef PT As Short) As Short
' Query the data that HAS ALREADY BEEN WRITTEN
' on the port PT given by the function argument.
    PortQinp = Out_Resv(PT)
End Function

Public Sub BitOn(ByRef PT As Short, ByRef BT As Short)
' put even one bit of the outport ON while keeping
' other bits on the same port as they are.
' U can specify the **port** by the first argument PT,
' and the **bit to be on**   by the  SECOND argument BT.
    Dim Control_data(16) As Byte
    ' Control_data is new and zero, so this is just 2 ^ BT. BT must be 0-7 to fit a byte; for
    ' example, BT = 3 gives 8, and &H05 Or 8 = &H0D.
    Control_data(PT) = Control_data(PT) + 2 ^ BT   ' r.clk
    Out_Resv(PT) = Out_Resv(PT) Or Control_data(PT) ' stores data
    Dim BytesWritten As Integer
    Dim RV, k As Short
    For k = 0 To 7
        Control_data(k) = Out_Resv(k)
    Next k
    ' Schreibvorgang in Pipe 3
    RV = WriteFile(hCNT, Control_data(0), 16, BytesWritten, 0)
    If RV = 0 Then
        ErrMs(1)
    End If
End Sub
Public Sub BitOff(ByRef PT As Short, ByRef BT As Short)
' put even one bit of the outport at OFF while keeping
' other bits on the same port as they are.
' U can specify the **port** by the first argument PT,
' and the bit to be at OFF by the SECOND argument BT.
    Dim Control_data(16) As Byte
    Control_data(PT) = Control_data(PT) + 2 ^ BT
    ' Not on a Byte gives its complement, for example Not 8 = &HF7, and &H0D And &HF7 = &H05.
    Out_Resv(PT) = Out_Resv(PT) And (Not Control_data(PT)) ' stores data
    Dim BytesWritten As Integer
    Dim RV, k As Short
    For k = 0 To 7
        Control_data(k) = Out_Resv(k)
    Next k
    ' Schreibvorgang in Pipe 3
    RV = WriteFile(hCNT, Control_data(0), 16, BytesWritten, 0)
    If RV = 0 Then
        ErrMs(1)
    End If
End Sub
Function PortIinp(ByRef PT) As Short
' import the data from a data IN-PORT PT given by the function
' argument, and USE Input(PT) as the data
    Dim Control_data(4) As Byte
    Dim BytesWritten, BytesRead As Integer
    Dim Wr_data(8) As Byte
    Dim RV As Short
    ' Command &H2 on pipe 1 asks for the input ports, and the 8-byte reply is then read from pipe
    ' 4.
    Control_data(0) = &H2
    ' Schreibvorgang in Pipe 1
    RV = WriteFile(hCMD, Control_data(0), 4, BytesWritten, 0)
    If RV = 0 Then
        ' ErrMs ends the program, so it never returns here.
        ErrMs(2)
        Exit Function
    End If
    ' Verzögerungszeit (2 ms) (optional)
    WaitH(2)
    ' Leseversuch in Pipe 4
    RV = ReadFile(hSTA, Wr_data(0), 8, BytesRead, 0)
    If RV = 0 Then
        ErrMs(3)
        Exit Function
    End If
    PortIinp = Wr_data(PT)
End Function

''' <summary>
''' This is the same request as PortIinp, but it keeps all eight input ports in Block_Inp_data.
''' </summary>
Public Sub GetInPort()

    Dim Control_data(4) As Byte
    Control_data(0) = &H2
    Dim BytesWritten, BytesRead As Integer
    Dim RV As Short
    ' Schreibvorgang in Pipe 1 
    RV = WriteFile(hCMD, Control_data(0), 4, BytesWritten, 0)
    If RV = 0 Then
        ErrMs(2)
        Exit Sub
    End If
    ' Verzögerungszeit (2 ms) (optional)
    WaitH(2)
    ' Leseversuch in Pipe 4 
    RV = ReadFile(hSTA, Block_Inp_data(0), 8, BytesRead, 0)
    If RV = 0 Then
        ErrMs(3)
    End If
End Sub
Public Sub GetStatus()
    Dim Control_data(4) As Byte
    Dim BytesWritten, BytesRead As Integer
    Dim RV As Short
    ' Schreibvorgang in Pipe 1 
    RV = WriteFile(hCMD, Control_data(0), 4, BytesWritten, 0)
    If RV = 0 Then
        ErrMs(4)
        Exit Sub
    End If
    ' Verzögerungszeit (2 ms) (optional)
    WaitH(2)
    ' Leseversuch in Pipe 0 
    RV = ReadFile(rCMD, Status_data(0), 4, BytesRead, 0)
    If RV = 0 Then
        ErrMs(5)
    End If
End Sub
Sub WaitH(ByRef tw As Short)
' tw is in millisec
' Assumes that tw << than 24 Hrs
' Also assums that GetTickCount
' is loaded and ready to be used
' as in a Windows95/98 set-up.
    Static WTs As Integer
    ' This busy-waits on the calling thread for at least tw milliseconds, so the form does not
    ' respond during the wait.
    WTs = GetTickCount
    Do
    Loop While GetTickCount - WTs < tw
End Sub
Sub SciComOpen(ByRef ComMod As Short)

    Dim Control_data(4) As Byte
    Control_data(0) = &H3
    ' ComMod goes into a byte, so it must be 0-255.
    Control_data(1) = ComMod
    Dim BytesWritten As Integer
    Dim RV As Short
    ' Schreibvorgang in Pipe 1 
    RV = WriteFile(hCMD, Control_data(0), 4, BytesWritten, 0)
    If RV = 0 Then
        ErrMs(6)
    End If
End Sub
Sub SciComClose()

    Dim Control_data(4) As Byte
    Control_data(0) = &H4
    Dim BytesWritten As Integer
    Dim RV As Short
    ' Schreibvorgang in Pipe 1
    RV = WriteFile(hCMD, Control_data(0), 4, BytesWritten, 0)
    If RV = 0 Then
        ErrMs(7)
    End If
End Sub

Sub SendSci(ByRef Cm As String)
    Dim BytesWritten As Integer
    Dim Kk As Short
    Dim Control_data(32) As Byte
    Dim LngMsg As Short
    Dim RV As Integer
    ' An empty string sends nothing. The limit is counted in characters, and each character must
    ' become one byte through Asc.
    If Cm <> "" Then
        LngMsg = Len(Cm)
        If LngMsg > 32 Then
            Dim BUF As String
            BUF = "Transmission of a Message data Exceed 32 Bytes"
            BUF = BUF & vbCr & "Can not transmit "
            MsgBox(BUF)
            Exit Sub
        End If
        For Kk = 0 To LngMsg - 1
            Control_data(Kk) = Asc(Mid$(Cm, Kk + 1, 1))
        Next Kk
        ' Schreibvorgang in Pipe 5
        RV = WriteFile(hTXDT, Control_data(0), 32, BytesWritten, 0)
        If RV = 0 Then
            ErrMs(8)
        End If
    End If
End Sub

Sub ReciveSci()

    Dim Control_data(4) As Byte
    Control_data(0) = &H1
    Dim BytesRead, BytesWritten As Integer
    Dim RV As Short
    ' Schreibvorgang in Pipe 1
    RV = WriteFile(hCMD, Control_data(0), 4, BytesWritten, 0)
    If RV = 0 Then
        ErrMs(9)
        Exit Sub
    End If
    ' Leseversuch in Pipe 2
    RV = ReadFile(hRXDT, Rxd(0), 32, BytesRead, 0)
    If RV = 0 Then
        ErrMs(10)
    End If
End Sub
Public Function InPoint(ByRef Index As Short)

Dim ww, ww2, ww3 As Short

    ' Index is 1-based; for example, Index 11 gives ww 10, which is port 1 with mask 2 ^ 2 = 4.
    ww = Index - 1
    ww2 = PortIinp(ww \ 8)
    ww3 = 2 ^ (ww Mod 8)
    ' The result is 0 or the mask value, not 1, and each call queries the board again.
    InPoint = ww2 And ww3
System.Windows.Forms.Application.DoEvents()

End Function

Public Sub ErrMs(ByRef ErrNo)
' writes any program's code dependent error messages
' and shut down the USB I/O and the program completely.
    Dim ErrMag As String
    ErrMag = ""
    ' The timer is stopped first so its ticks do no more I/O while the message is shown. The
    ' handles are not closed before End.
    FrmUsbIo.Timer1.Enabled = False
    Select Case ErrNo
        Case 1 : ErrMag = "Write Error (Out Port)"
        Case 2 : ErrMag = "Write Error (In Port Status)"
        Case 3 : ErrMag = "IN Port Read-in Error"
        Case 4 : ErrMag = "Write Error (Status)"
        Case 5 : ErrMag = "Read-in Error (Status)"
        Case 6 : ErrMag = "Can not Open Serial Port ?"
        Case 7 : ErrMag = "Can not Close Serial Port ?"
        Case 8 : ErrMag = "Write Error (SCI Send data)"
        Case 9 : ErrMag = "Write Error (SCI data)"
        Case 10 : ErrMag = "Read-in Error (SCI Status)"
    End Select
    MsgBox(ErrMag)
    FrmUsbIo.Close()
    End
End Sub
End Module
