''' <summary>
''' The rules readADIF parses each ADIF field by, read from the rows it adds to Form1's DT.
''' </summary>
Public Class ReadAdifTests

    <Fact>
    Public Sub EachFieldFormGivesItsValue()
        Program.Run(Sub()
                        Dim form = Program.Start()
                        Dim table = Program.LogTable(form)
                        Dim row = Function(callsign As String) table.Rows.Cast(Of DataRow).Single(Function(r) r("Call") = callsign)
                        ' <QSO_DATE:8:D> carries a type after the length.
                        Assert.Equal({"2020", "03", "11"}, {row("DL1AA")("Year"), row("DL1AA")("Date"), row("DL1AA")("Today")})
                        ' A two-digit call length; a one-digit DXCC is padded; no state outside the USA.
                        Assert.Equal({"001", "05", "", "FN", "05"}, {row("VE3ABCD/VE")("DXCC"), row("VE3ABCD/VE")("WAZ"), row("VE3ABCD/VE")("WAS"), row("VE3ABCD/VE")("Grid"), row("VE3ABCD/VE")("OT")})
                        ' MFSK with submode FT4 is FT4; DXCC 0 is "000" and a missing grid is empty.
                        Assert.Equal("FT4", row("K6AA")("Mode"))
                        Assert.Equal({"000", "", ""}, {row("XX0X")("DXCC"), row("XX0X")("Grid"), row("XX0X")("WAZ")})
                        ' A record over two lines; the state DC counts as MD.
                        Assert.Equal({"6m", "FT4", "MD", "DN"}, {row("W7ABC")("Band"), row("W7ABC")("Mode"), row("W7ABC")("WAS"), row("W7ABC")("Grid")})
                        ' Only "Y" after the exact tag confirms; the deleted flag is read as it stands.
                        Assert.Equal({"Y", "N", "N", "Y", "N", "N", "N", "W1"}, Enumerable.Range(10, 9).Where(Function(c) c <> 16).Select(Function(c) row("W1AW")(c)))
                        Assert.Equal({"Y", "K1", "MA,Middlesex"}, {row("1A0A")("DXCCdeleted"), row("K1ABC")("WPX"), row("K1ABC")("CNTY")})
                    End Sub)
    End Sub

End Class
