Imports System.IO

''' <summary>
''' Stand-in for the ALC704/ALC708 controller behind the USB HID link (a device, not rebuilt
''' here). It is a plain Modbus memory: holding registers, 144 coils and event records. It takes
''' the request of WriteReport and hands back its answer in ReadReport for functions 1, 3, 5, 6
''' and 12, with the CRC of Common.Calc_CRC and the address byte of the request. Its starting
''' memory comes from the text file that the ALC700_CONTROLLER environment variable names; with
''' no such file no device is attached and WriteReport fails.
''' File lines: "R address value" (register), "C address 0|1" (coil), "E code YYMMDDhhmmss"
''' (event record, oldest first); "#" starts a comment.
''' </summary>
Module USB_HID
    Public Registers(65535) As UInt16
    Public Coils(143) As Boolean
    Public Events As New List(Of Byte())
    Dim Loaded As Boolean
    Dim Answer() As Byte

    ''' <summary>Reads the starting memory once; False when no controller file is named.</summary>
    Public Function Attach() As Boolean
        If Loaded Then Return True
        Dim FilePath As String = Environment.GetEnvironmentVariable("ALC700_CONTROLLER")
        If String.IsNullOrEmpty(FilePath) OrElse Not File.Exists(FilePath) Then Return False
        For Each Line As String In File.ReadAllLines(FilePath)
            Dim f() As String = Line.Split(New Char() {" "c, Chr(9)}, StringSplitOptions.RemoveEmptyEntries)
            If f.Length < 3 OrElse f(0).StartsWith("#") Then Continue For
            Select Case f(0).ToUpper()
                Case "R"
                    Registers(CInt(f(1))) = CUShort(f(2))
                Case "C"
                    Coils(CInt(f(1))) = f(2) <> "0"
                Case "E"
                    Dim Rec(12) As Byte
                    Rec(0) = CByte(f(1))
                    For i As Integer = 0 To 11
                        Rec(i + 1) = AscW(f(2)(i))
                    Next
                    Events.Add(Rec)
            End Select
        Next
        SetEventCount()
        Loaded = True
        Return True
    End Function

    ''' <summary>The event counter is 734 in the 447-word layout (register 68 above 12), else 630.</summary>
    Private Function EventCounter() As Integer
        Return If(Registers(68) > 12, 734, 630)
    End Function

    Private Sub SetEventCount()
        Registers(EventCounter()) = CUShort(Events.Count)
    End Sub

    ''' <summary>Takes one request frame; returns 0 when no device answers or the frame is bad.</summary>
    Public Function WriteReport(ByVal Buf() As Byte) As Integer
        Answer = Nothing
        If Not Attach() OrElse Buf.Length < 8 Then Return 0
        If Not CrcOk(Buf, Buf.Length) Then Return 0
        Dim Fun As Byte = Buf(1)
        Dim Start As Integer = Buf(2) * 256 + Buf(3)
        Dim Num As Integer = Buf(4) * 256 + Buf(5)
        Dim Body As New List(Of Byte)
        Body.Add(Buf(0))
        Body.Add(Fun)
        Select Case Fun
            Case 1
                Dim Bytes((Num + 7) \ 8 - 1) As Byte
                For i As Integer = 0 To Num - 1
                    If Start + i <= Coils.GetUpperBound(0) AndAlso Coils(Start + i) Then Bytes(i \ 8) = Bytes(i \ 8) Or CByte(1 << (i Mod 8))
                Next
                Body.Add(CByte(Bytes.Length))
                Body.AddRange(Bytes)
            Case 3
                Body.Add(CByte((Num * 2) And 255))
                For i As Integer = 0 To Num - 1
                    Body.Add(CByte(Registers(Start + i) >> 8))
                    Body.Add(CByte(Registers(Start + i) And 255))
                Next
            Case 5
                If Start <= Coils.GetUpperBound(0) Then Coils(Start) = (Num = &HFF00)
                For i As Integer = 2 To 5
                    Body.Add(Buf(i))
                Next
            Case 6
                Registers(Start) = CUShort(Num)
                ' A clock setting written to 10..15 becomes the controller's clock, read at 49..54.
                If Start >= 10 And Start <= 15 Then Registers(Start + 39) = CUShort(Num)
                ' Writing 0 to the event counter empties the records.
                If Start = EventCounter() And Num = 0 Then Events.Clear()
                SetEventCount()
                For i As Integer = 2 To 5
                    Body.Add(Buf(i))
                Next
            Case 12
                ' One record per request: the record number counts from 1, the oldest.
                If Start < 1 Or Start > Events.Count Then Return 0
                Body.AddRange(Events(Start - 1))
            Case Else
                Return 0
        End Select
        CRCH = 255
        CRCL = 255
        For Each b As Byte In Body
            Calc_CRC(b)
        Next
        Body.Add(CRCL)
        Body.Add(CRCH)
        Answer = Body.ToArray()
        Return Buf.Length
    End Function

    ''' <summary>Hands back the answer to the last request; False while there is none.</summary>
    Public Function ReadReport(ByRef Buf() As Byte) As Boolean
        If Answer Is Nothing Then Return False
        Array.Copy(Answer, Buf, Math.Min(Answer.Length, Buf.Length))
        Answer = Nothing
        Return True
    End Function

    Private Function CrcOk(ByVal Buf() As Byte, ByVal Len As Integer) As Boolean
        CRCH = 255
        CRCL = 255
        For i As Integer = 0 To Len - 3
            Calc_CRC(Buf(i))
        Next
        Return Buf(Len - 2) = CRCL And Buf(Len - 1) = CRCH
    End Function
End Module
