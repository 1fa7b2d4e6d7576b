' Stand-in for the I/O maker's PACNET library and the remote I/O modules on its serial lines,
' which this machine lacks. Each module is kept in memory, one per port and address, and each
' of its DO lines is wired back to the DI line of the same number.

''' <summary>The codes that the stand-in sets; ErrHandling.GetLastError returns the last one.</summary>
Public Enum ErrCode As UInteger
    InvalidComPort = &H10001
    InvalidBaudRate = &H10002
    PortNotOpen = &H10003
End Enum

Public Class ErrHandling
    Friend Shared LastError As ErrCode

    Public Shared Function GetLastError() As UInteger
        Return LastError
    End Function
End Class

Public Class UART
    ''' <summary>Open handles, each with the port that it names.</summary>
    Friend Shared Ports As New Dictionary(Of IntPtr, String)
    Private Shared lastHandle As Integer

    ''' <summary>Opens "COM&lt;n&gt;,&lt;baud&gt;"; anything else gives IntPtr.Zero and sets the last error.</summary>
    Public Shared Function Open(ByVal connection As String) As IntPtr
        Dim parts() As String = connection.Split(","c)
        Dim number As Integer
        Dim baud As Integer
        If parts.Length <> 2 OrElse Not parts(0).StartsWith("COM") OrElse Not Integer.TryParse(parts(0).Substring(3), number) Then
            ErrHandling.LastError = ErrCode.InvalidComPort
            Return IntPtr.Zero
        End If
        If Not Integer.TryParse(parts(1), baud) OrElse baud <= 0 Then
            ErrHandling.LastError = ErrCode.InvalidBaudRate
            Return IntPtr.Zero
        End If
        lastHandle += 1
        Ports(New IntPtr(lastHandle)) = parts(0)
        Return New IntPtr(lastHandle)
    End Function

    Public Shared Sub Close(ByVal hPort As IntPtr)
        Ports.Remove(hPort)
    End Sub
End Class

Public Class PAC_IO
    Private Const RemoteSlot As Integer = &H1000
    ''' <summary>DO state of each module by port and address, kept for the life of the process.</summary>
    Private Shared doStates As New Dictionary(Of String, UInteger)

    ''' <summary>The slot value that names the remote module at the address.</summary>
    Public Shared Function PAC_REMOTE_IO(ByVal address As Integer) As Integer
        Return RemoteSlot + address
    End Function

    Public Shared Function ReadDIO(ByVal hPort As IntPtr, ByVal slot As Integer, ByVal diChannels As Integer, ByVal doChannels As Integer, ByRef diValue As UInteger, ByRef doValue As UInteger) As Boolean
        Dim key As String = ModuleKey(hPort, slot)
        If key Is Nothing Then Return False
        Dim state As UInteger
        doStates.TryGetValue(key, state)
        diValue = Cut(state, diChannels)
        doValue = Cut(state, doChannels)
        Return True
    End Function

    Public Shared Function WriteDO(ByVal hPort As IntPtr, ByVal slot As Integer, ByVal doChannels As Integer, ByVal value As UInteger) As Boolean
        Dim key As String = ModuleKey(hPort, slot)
        If key Is Nothing Then Return False
        doStates(key) = Cut(value, doChannels)
        Return True
    End Function

    Public Shared Function ReadDIO_MF(ByVal hPort As IntPtr, ByVal slot As Integer, ByVal diChannels As Integer, ByVal doChannels As Integer, ByRef diValue As UInteger, ByRef doValue As UInteger) As Boolean
        Return ReadDIO(hPort, slot, diChannels, doChannels, diValue, doValue)
    End Function

    Public Shared Function WriteDO_MF(ByVal hPort As IntPtr, ByVal slot As Integer, ByVal doChannels As Integer, ByVal value As UInteger) As Boolean
        Return WriteDO(hPort, slot, doChannels, value)
    End Function

    ''' <summary>Port and address of the module, or Nothing with the last error set when the handle is not open.</summary>
    Private Shared Function ModuleKey(ByVal hPort As IntPtr, ByVal slot As Integer) As String
        Dim port As String = Nothing
        If Not UART.Ports.TryGetValue(hPort, port) Then
            ErrHandling.LastError = ErrCode.PortNotOpen
            Return Nothing
        End If
        Return port & ":" & (slot - RemoteSlot)
    End Function

    ''' <summary>The value cut to its lowest channels lines.</summary>
    Private Shared Function Cut(ByVal value As UInteger, ByVal channels As Integer) As UInteger
        If channels >= 32 Then Return value
        Return value And ((1UI << channels) - 1UI)
    End Function
End Class
