''' <summary>
''' Stand-in for Microsoft.VisualBasic's Asc, which the program's label encoding (Set_Str_Name,
''' Str_sd) uses to tell Chinese characters from ASCII. The program runs on Chinese Windows, whose
''' ANSI code page is GB2312: there Asc gives a Chinese character's two-byte code, negative from
''' &amp;H8000 up. Mono's Asc encodes with the locale's code page and gives 63 ("?") for every
''' Chinese character, so this one encodes with GB2312 as Chinese Windows does.
''' </summary>
Module AnsiAsc
    Public Function Asc(ByVal s As String) As Integer
        Dim b() As Byte = System.Text.Encoding.GetEncoding("GB2312").GetBytes(s.Substring(0, 1))
        If b.Length = 1 Then Return b(0)
        Return CShort((CInt(b(0)) << 8 Or b(1)) - IIf(b(0) >= 128, 65536, 0))
    End Function
End Module
