' Windows form that opens a serial port and then reads and writes digital I/O values through the
' PACNET library. The port handle hPort is shared: btnOpen_Click sets it, and the read, write and
' close handlers all use it, so Open must be clicked first. Read handlers show the returned DI
' value in hex, and write handlers parse the DO value from hex text. When a call returns False,
' each handler turns the last error code into a PACNET.ErrCode name and shows it with its hex code
' in a message box.
Imports PACNET.PAC_IO
Imports PACNET.ErrHandling

Public Class Form1
    ''' <summary>
    ''' Set only by btnOpen_Click; Close does not clear it.
    ''' </summary>
    Dim hPort As IntPtr

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' Builds the port string from two text boxes, e.g. port "3" and baud "9600" give
        ' "COM3,9600".
        hPort = PACNET.UART.Open("COM" + cmbPort.Text + "," + txtBaudRate.Text)
        ' Disabling Open until Close is clicked keeps a second Open from replacing hPort.
        btnOpen.Enabled = False
        btnClose.Enabled = True
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        PACNET.UART.Close(hPort)
        btnOpen.Enabled = True
        btnClose.Enabled = False
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click

        Dim address As Integer
        Dim usChan As Integer
        Dim puwValue As UInt32 = 0
        Dim dochan As Integer
        Dim outputdata As UInt32 = 0
        Dim err As PACNET.ErrCode
        Dim errstr As String
        Dim ui32error As UInt32

        ' Text-to-Integer relies on VB implicit conversion, so non-numeric text throws an
        ' InvalidCastException before any I/O call.
        usChan = txtDIChannel.Text
        dochan = txtDOChannel.Text
        address = txtAddress.Text
        Dim bReturn As Boolean

        ' Only puwValue is shown on success; it is displayed in hex.
        bReturn = PACNET.PAC_IO.ReadDIO(hPort, PAC_REMOTE_IO(address), usChan, dochan, puwValue, outputdata)
        If bReturn = False Then
            ui32error = PACNET.ErrHandling.GetLastError()
            ' Enum ToString gives the member name, or just the number when the code matches no
            ' member.
            err = ui32error
            errstr = err.ToString()
            ' Appends the raw code in hex, e.g. 26 becomes "Error Code: 0x1A".
            errstr = errstr + ControlChars.Lf + "Error Code: 0x" + ui32error.ToString("X")
            MessageBox.Show(errstr)
        Else
            txtDIValue.Text = puwValue.ToString("X")
        End If

    End Sub

    Private Sub btnWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrite.Click


        Dim address As Integer
        Dim usChan As Integer
        Dim bReturn As Boolean
        Dim uwValue As UInt32
        address = txtAddress.Text
        usChan = txtDOChannel.Text
        ' Parses base 16, so "FF" gives 255; text that is not hex throws a FormatException.
        uwValue = Convert.ToUInt32(txtDOValue.Text, 16)
        bReturn = PACNET.PAC_IO.WriteDO(hPort, PAC_REMOTE_IO(address), usChan, uwValue)
        If bReturn = False Then
            Dim ui32error As UInt32
            ui32error = PACNET.ErrHandling.GetLastError()
            Dim err As PACNET.ErrCode = ui32error
            Dim errstr As String
            errstr = err.ToString()
            errstr = errstr + ControlChars.Lf + "Error Code: 0x" + ui32error.ToString("X")
            MessageBox.Show(errstr)
        End If


    End Sub

    Private Sub btnReadMF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadMF.Click
        Dim address As Integer
        Dim usChan As Integer
        Dim puwValue As UInt32 = 0
        Dim dochan As Integer
        Dim outputdata As UInt32 = 0
        Dim err As PACNET.ErrCode
        Dim errstr As String
        Dim ui32error As UInt32

        usChan = txtDIChannel.Text
        dochan = txtDOChannel.Text
        address = txtAddress.Text
        Dim bReturn As Boolean

        ' Same flow as btnRead_Click, but calls ReadDIO_MF.
        bReturn = PACNET.PAC_IO.ReadDIO_MF(hPort, PAC_REMOTE_IO(address), usChan, dochan, puwValue, outputdata)
        If bReturn = False Then
            ui32error = PACNET.ErrHandling.GetLastError()
            err = ui32error
            errstr = err.ToString()
            errstr = errstr + ControlChars.Lf + "Error Code: 0x" + ui32error.ToString("X")
            MessageBox.Show(errstr)
        Else
            txtDIValue.Text = puwValue.ToString("X")
        End If

    End Sub

    Private Sub btnWriteMF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteMF.Click
        Dim address As Integer
        Dim usChan As Integer
        Dim bReturn As Boolean
        Dim uwValue As UInt32
        address = txtAddress.Text
        usChan = txtDOChannel.Text
        uwValue = Convert.ToUInt32(txtDOValue.Text, 16)
        ' Same flow as btnWrite_Click, but calls WriteDO_MF; errors are reported the same way.
        bReturn = PACNET.PAC_IO.WriteDO_MF(hPort, PAC_REMOTE_IO(address), usChan, uwValue)
        If bReturn = False Then
            Dim ui32error As UInt32
            ui32error = PACNET.ErrHandling.GetLastError()
            Dim err As PACNET.ErrCode = ui32error
            Dim errstr As String
            errstr = err.ToString()
            errstr = errstr + ControlChars.Lf + "Error Code: 0x" + ui32error.ToString("X")
            MessageBox.Show(errstr)
        End If
    End Sub
End Class
