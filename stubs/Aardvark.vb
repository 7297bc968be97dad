' Stand-in for the Aardvark USB-to-I2C adapter API (namespace TotalPhase) and for the devices on
' its bus. The adapters are hardware and are not rebuilt: this plain model answers the calls that
' md_Aardvark_ADI.vb makes.
' The setting AARDVARK_DEVICES gives the adapters and their devices, adapters split by ";", each
' "uniqueid:addr=idbyte,addr=idbyte" in hex for the address and ID byte, e.g.
'   AARDVARK_DEVICES="22370001:58=47,59=47;22370002:60=48"
' After its ID byte a device can be given register values, "@register=value" each in hex, such as
' the readings a real device measures: "58=47@88=F9E0@FE85=7A". It answers them until written.
' Unset, no adapter is found. A device answers the device-ID command 9Ah with its ID byte, keeps
' every register written to it, and keeps 512-byte EEPROM pages (B2h..BFh) through D2h (count),
' D3h (offset) and D4h (erase). The trim register FE37h, which Unlock_Test probes, takes a write
' only while the trim lock D6h was last written 0; a device starts locked. An address with no
' device acknowledges nothing, nor does a device for as many transfers as its Naks count.
Namespace TotalPhase

    Public Enum AardvarkConfig
        AA_CONFIG_SPI_I2C = 3
    End Enum

    <Flags>
    Public Enum AardvarkI2cFlags
        AA_I2C_NO_FLAGS = 0
        AA_I2C_NO_STOP = 1
    End Enum

    ''' <summary>One device on the bus: its ID byte, registers and EEPROM pages.</summary>
    Public Class AardvarkDevice
        Public ReadOnly IdByte As Byte
        Public ReadOnly Registers As New Dictionary(Of Integer, Integer)
        Public ReadOnly Pages(15)() As Byte
        ''' <summary>The send-byte commands received, oldest first.</summary>
        Public ReadOnly Sent As New List(Of Integer)
        ''' <summary>The next transfers that the device leaves unacknowledged, as a busy device does.</summary>
        Public Naks As Integer
        Private _pointer As Integer
        Private _blockCount As Integer
        Private _offset As Integer
        Private _locked As Boolean = True

        Public Sub New(ByVal idByte As Byte)
            Me.IdByte = idByte
            For page As Integer = 0 To 15
                Pages(page) = New Byte(511) {}
            Next
        End Sub

        Private Shared Function IsPage(ByVal command As Integer) As Boolean
            Return command >= &HB2 AndAlso command <= &HBF
        End Function

        Friend Sub Write(ByVal command As Integer, ByVal payload As Byte(), ByVal setPointer As Boolean)
            If setPointer AndAlso payload.Length = 0 Then
                _pointer = command
                Return
            End If
            Select Case True
                Case payload.Length = 0
                    Sent.Add(command)
                Case command = &HD2
                    _blockCount = payload(0)
                Case command = &HD3
                    _offset = payload(0) + If(payload.Length > 1, payload(1) * 256, 0)
                Case command = &HD4
                    For k As Integer = 0 To 511
                        Pages(payload(0) And 15)(k) = &HFF
                    Next
                Case IsPage(command)
                    For k As Integer = 1 To Math.Min(CInt(payload(0)), payload.Length - 1)
                        If _offset + k - 1 <= 511 Then Pages(command And 15)(_offset + k - 1) = payload(k)
                    Next
                Case Else
                    Dim value As Integer = 0
                    For k As Integer = payload.Length - 1 To 0 Step -1
                        value = value * 256 + payload(k)
                    Next
                    If command = &HD6 Then _locked = value <> 0
                    If command <> &HFE37 OrElse Not _locked Then Registers(command) = value
            End Select
        End Sub

        Friend Sub Read(ByVal count As Integer, ByVal data As Byte())
            If _pointer = &H9A Then
                data(0) = IdByte
            ElseIf IsPage(_pointer) Then
                data(0) = CByte(_blockCount)
                For k As Integer = 1 To count - 1
                    data(k) = If(_offset + k - 1 <= 511, Pages(_pointer And 15)(_offset + k - 1), CByte(0))
                Next
            Else
                Dim value As Integer = 0
                Registers.TryGetValue(_pointer, value)
                For k As Integer = 0 To count - 1
                    data(k) = CByte((value >> (8 * k)) And 255)
                Next
            End If
        End Sub
    End Class

    ''' <summary>One adapter: its unique ID and the devices on its bus by 7-bit address.</summary>
    Public Class AardvarkAdapter
        Public ReadOnly UniqueId As Integer
        Public ReadOnly Devices As New Dictionary(Of Integer, AardvarkDevice)

        Public Sub New(ByVal uniqueId As Integer)
            Me.UniqueId = uniqueId
        End Sub
    End Class

    Public Class AardvarkApi
        Public Const AA_I2C_PULLUP_BOTH As Byte = 3
        Public Const AA_TARGET_POWER_BOTH As Byte = 3
        Private Const AA_UNABLE_TO_OPEN As Integer = -7

        Private Shared _bus As List(Of AardvarkAdapter)

        ''' <summary>The adapters plugged in, read from AARDVARK_DEVICES on first use.</summary>
        Public Shared ReadOnly Property Bus As List(Of AardvarkAdapter)
            Get
                If _bus Is Nothing Then _bus = Parse(Environment.GetEnvironmentVariable("AARDVARK_DEVICES"))
                Return _bus
            End Get
        End Property

        ''' <summary>Replaces the bus with the adapters a setting in the AARDVARK_DEVICES form names.</summary>
        Public Shared Sub Plug(ByVal setting As String)
            _bus = Parse(setting)
        End Sub

        Private Shared Function Parse(ByVal setting As String) As List(Of AardvarkAdapter)
            Dim adapters As New List(Of AardvarkAdapter)
            For Each entry As String In If(setting, "").Split(";"c)
                Dim parts() As String = entry.Trim().Split(":"c)
                If parts(0) = "" Then Continue For
                Dim adapter As New AardvarkAdapter(Integer.Parse(parts(0)))
                If parts.Length > 1 Then
                    For Each dev As String In parts(1).Split(","c)
                        Dim items() As String = dev.Split("@"c)
                        Dim pair() As String = items(0).Split("="c)
                        If pair.Length <> 2 Then Continue For
                        Dim device As New AardvarkDevice(Convert.ToByte(pair(1), 16))
                        For k As Integer = 1 To items.Length - 1
                            Dim preset() As String = items(k).Split("="c)
                            If preset.Length = 2 Then device.Registers(Convert.ToInt32(preset(0), 16)) = Convert.ToInt32(preset(1), 16)
                        Next
                        adapter.Devices(Convert.ToInt32(pair(0), 16)) = device
                    Next
                End If
                adapters.Add(adapter)
            Next
            Return adapters
        End Function

        Private Shared Function Adapter(ByVal handle As Integer) As AardvarkAdapter
            If handle < 1 OrElse handle > Bus.Count Then Return Nothing
            Return Bus(handle - 1)
        End Function

        Public Shared Function aa_find_devices(ByVal num_devices As Integer, ByVal devices As UShort()) As Integer
            For port As Integer = 0 To Math.Min(Bus.Count, Math.Min(num_devices, devices.Length)) - 1
                devices(port) = CUShort(port)
            Next
            Return Bus.Count
        End Function

        Public Shared Function aa_open(ByVal port_number As Integer) As Integer
            Return If(port_number >= 0 AndAlso port_number < Bus.Count, port_number + 1, AA_UNABLE_TO_OPEN)
        End Function

        Public Shared Function aa_close(ByVal aardvark As Integer) As Integer
            Return If(Adapter(aardvark) Is Nothing, 0, 1)
        End Function

        Public Shared Function aa_unique_id(ByVal aardvark As Integer) As Integer
            Dim found As AardvarkAdapter = Adapter(aardvark)
            Return If(found Is Nothing, 0, found.UniqueId)
        End Function

        Public Shared Function aa_configure(ByVal aardvark As Integer, ByVal config As AardvarkConfig) As Integer
            Return config
        End Function

        Public Shared Function aa_i2c_pullup(ByVal aardvark As Integer, ByVal pullup_mask As Byte) As Integer
            Return pullup_mask
        End Function

        Public Shared Function aa_target_power(ByVal aardvark As Integer, ByVal power_mask As Byte) As Integer
            Return power_mask
        End Function

        Private Shared Function Device(ByVal aardvark As Integer, ByVal slave_addr As Integer) As AardvarkDevice
            Dim found As AardvarkAdapter = Adapter(aardvark)
            Dim dev As AardvarkDevice = Nothing
            If found IsNot Nothing Then found.Devices.TryGetValue(slave_addr, dev)
            Return dev
        End Function

        ''' <summary>Returns the bytes written, or 0 when no device acknowledges the address.</summary>
        Public Shared Function aa_i2c_write(ByVal aardvark As Integer, ByVal slave_addr As Integer, ByVal flags As AardvarkI2cFlags, ByVal num_bytes As Integer, ByVal data_out As Byte()) As Integer
            Dim dev As AardvarkDevice = Device(aardvark, slave_addr)
            If dev Is Nothing OrElse num_bytes < 1 Then Return 0
            If dev.Naks > 0 Then dev.Naks -= 1 : Return 0
            Dim command As Integer = data_out(0)
            Dim first As Integer = 1
            If command = &HFE AndAlso num_bytes > 1 Then
                command = &HFE00 Or data_out(1)
                first = 2
            End If
            Dim payload(num_bytes - first - 1) As Byte
            Array.Copy(data_out, first, payload, 0, payload.Length)
            dev.Write(command, payload, (flags And AardvarkI2cFlags.AA_I2C_NO_STOP) <> 0)
            Return num_bytes
        End Function

        ''' <summary>Returns the bytes read, or 0 when no device acknowledges the address.</summary>
        Public Shared Function aa_i2c_read(ByVal aardvark As Integer, ByVal slave_addr As Integer, ByVal flags As AardvarkI2cFlags, ByVal num_bytes As Integer, ByVal data_in As Byte()) As Integer
            Dim dev As AardvarkDevice = Device(aardvark, slave_addr)
            If dev Is Nothing Then Return 0
            If dev.Naks > 0 Then dev.Naks -= 1 : Return 0
            dev.Read(num_bytes, data_in)
            Return num_bytes
        End Function

    End Class

End Namespace
