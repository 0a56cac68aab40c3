Imports System.Globalization
Friend Module modExtensions

    <Runtime.CompilerServices.Extension> _
    Public Function Right(p_Input As String, p_Len As Integer) As String
        ' When the wanted length covers the whole input, the input comes back unchanged, so
        ' "abc".Right(5) is "abc". Unlike Left, no padding is added.
        If p_Len >= p_Input.Length Then Return p_Input

        Return p_Input.Substring(p_Input.Length - p_Len)
    End Function


    <Runtime.CompilerServices.Extension> _
    Public Function Left(p_Input As String, p_Len As Integer) As String
        ' Short input is padded with spaces on the right to exactly p_Len, so "ab".Left(4) is "ab
        ' ".
        If p_Len >= p_Input.Length Then Return p_Input.PadRight(p_Len)

        Return p_Input.Substring(0, p_Len)
    End Function


    <Runtime.CompilerServices.Extension> _
    Public Function PadCenter(p_Input As String, p_Len As Integer) As String
        Dim l_len As Integer = p_Input.Length
        If l_len > p_Len Then Return p_Input
        ' Pads on the left only, to half the spare room plus the text. For "abc" in 8, (8-3)/2+3
        ' is 5.5, which CInt rounds to 6, giving "   abc". The right side is never padded.
        Return p_Input.PadLeft(CInt(((p_Len - l_len) / 2) + l_len))
    End Function

    <Runtime.CompilerServices.Extension> _
    Public Function ToDottedDecimal(p_Input As String) As String
        ' Swaps the current culture's decimal separator for a dot, so "12,50" becomes "12.50"
        ' under a comma culture. This is the reverse of the replacement in ToDecimal.
        Return p_Input.Replace(NumberFormatInfo.CurrentInfo.NumberDecimalSeparator, ".")
    End Function


    <Runtime.CompilerServices.Extension> _
    Public Function ToDecimal(p_Input As String) As Decimal
        If p_Input = "" Then Return Decimal.Zero

        Dim l_decValue As Decimal = 0D
        ' Dots become the current culture's separator before parsing, so "12.50" also parses under
        ' a comma culture. Text that does not parse returns zero, the same as empty input.
        If Decimal.TryParse(p_Input.Replace(".", NumberFormatInfo.CurrentInfo.NumberDecimalSeparator), l_decValue) Then
            Return l_decValue
        End If

        Return Decimal.Zero
    End Function

    <Runtime.CompilerServices.Extension> _
    Public Function To40Char(p_Input As String) As String
        Dim l_40Char As String = ""
        Dim l_Carry As String = p_Input
        ' Cuts the text into 40-character lines joined by CRLF, so 95 characters give lines of 40,
        ' 40 and 15. The separator goes only before lines after the first.
        While l_Carry.Length > 40
            ' to je potziv na ten performance hunt, ale ono to tak u uzivatel se nezeknu a tyhle veci by se nemely resit
            l_40Char += IIf(l_40Char = "", "", vbCrLf) + l_Carry.Substring(0, 40)
            l_Carry = l_Carry.Substring(40)
        End While
        l_40Char += IIf(l_40Char = "", "", vbCrLf) + l_Carry

        Return l_40Char
    End Function

    <Runtime.CompilerServices.Extension> _
    Public Function ToLocalString(p_Input As Decimal, Optional p_Precision As Integer = 2, Optional p_Length As Integer = 0) As String
        Dim l_NFI As NumberFormatInfo = CType(NumberFormatInfo.CurrentInfo.Clone, NumberFormatInfo)
        ' The group separator is cleared so 1234.5 comes out as "1234,50" under a comma culture.
        ' Working on a clone leaves the current culture's own format unchanged.
        l_NFI.NumberGroupSeparator = ""
        l_NFI.NumberDecimalDigits = p_Precision
        Dim l_Result As String = p_Input.ToString("N", l_NFI)
        ' Padding only widens the result; a longer result is not cut.
        If p_Length > 0 Then l_Result = l_Result.PadLeft(p_Length)

        Return l_Result
    End Function

End Module
