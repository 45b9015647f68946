Imports Xunit
Imports YA0310

Public Class ModuleTests

    ''' <summary>
    ''' Separators are dropped before reading the number, so "2016/02/19" becomes 20160219. Empty or
    ''' non-numeric text reads as 0.
    ''' </summary>
    <Theory>
    <InlineData("1,200", 1200)>
    <InlineData("2016/02/19", 20160219)>
    <InlineData("", 0)>
    <InlineData("abc", 0)>
    Public Sub CheckCIntAndCDecReadTheNumberInATextBoxText(ByVal strText As String, ByVal intExpected As Integer)
        Assert.Equal(intExpected, fncCheck_CInt(strText))
        Assert.Equal(CDec(intExpected), fncCheck_CDec(strText))
    End Sub

    ''' <summary>
    ''' The code is "20", then the department as 4 digits and the price as 5. For 12 and 1296,
    ''' 200120001296 has odd-position sum 14 and even sum 9×3=27. The total is 41, so the check
    ''' digit is 9.
    ''' </summary>
    <Theory>
    <InlineData(12, 1296, 2001200012969L)>
    <InlineData(12, 1, 2001200000010L)>
    Public Sub MakeJAN2IsAnInStoreEanWithTheEan13CheckDigit(ByVal intBumon As Integer, ByVal intTanka As Integer, ByVal lngExpected As Long)
        Assert.Equal(lngExpected, MakeJAN2(intBumon, CDec(intTanka)))
    End Sub

    <Fact>
    Public Sub GetNMGivesTheNameOfTheCodeOrEmpty()
        ' The lookup matches the CD column and returns NM; a missing code gives "".
        Dim dtb As New DataTable
        dtb.Columns.Add("CD", GetType(Long))
        dtb.Columns.Add("NM", GetType(String))
        dtb.Rows.Add(5L, "春物")

        Assert.Equal("春物", fncGetNM_MyTable(dtb, CObj(5)))
        Assert.Equal("", fncGetNM_MyTable(dtb, CObj(6)))
    End Sub

End Class
