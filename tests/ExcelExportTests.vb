Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

''' <summary>
''' Loads the five-point capture, exports it as an Excel workbook and reads the .xls back with NPOI
''' to check its Points and SampleInfo sheets.
''' </summary>
Public Class ExcelExportTests

    <Fact>
    Public Sub WorkbookHoldsPointsAndSampleInfo()
        Dim data As SampleLoader.CapturedData
        Using lo As New SampleLoader
            data = lo.LoadXMLFile(Capture.WriteSmall())
        End Using
        Dim target As String = Capture.TempFile(".xml")
        Using st As New FileConversions(data)
            Dim result As FileConversions.SaveResults = st.Save(target, FileConversions.ExportTypes.Excell)
            Assert.True(result.Status, result.ErrorMessage)
        End Using

        Dim book As HSSFWorkbook
        ' Save was given a .xml name, but the workbook lies beside it with the .xls extension.
        Using stream As New FileStream(Path.ChangeExtension(target, "xls"), FileMode.Open, FileAccess.Read)
            book = New HSSFWorkbook(stream)
        End Using
        Assert.Null(book.GetSheet("Empty"))

        Dim points As ISheet = book.GetSheet("Points")
        Assert.Equal({"Index", "Time", "Voltage"}, points.GetRow(0).Cells.Select(Function(c) c.StringCellValue))
        ' Row 0 is the header, so the five points end at row 5.
        Assert.Equal(5, points.LastRowNum)
        ' Point 3 lies one sample after the trigger at index 2; 5 samples over 0.01 s is 500 Hz.
        Assert.Equal({3.0, 0.002, 2.5}, points.GetRow(4).Cells.Select(Function(c) c.NumericCellValue))

        Dim info As ISheet = book.GetSheet("SampleInfo")
        ' SampleInfo holds one header row and one row of values.
        Assert.Equal(1, info.LastRowNum)
        Assert.Equal("Attenuation", info.GetRow(0).GetCell(3).StringCellValue)
        Dim row As IRow = info.GetRow(1)
        ' File number and firmware stay text, so "007" keeps its leading zeros.
        Assert.Equal({"007", "2.5e", "x10"}, {row.GetCell(1).StringCellValue, row.GetCell(2).StringCellValue, row.GetCell(3).StringCellValue})
        Assert.Equal(5, row.GetCell(4).NumericCellValue)
        ' Profile values come out formatted with a space between the number and the unit, as the
        ' capture's "10us" becomes "10 us".
        Assert.Equal({"10 us", "1 ms", "EdgeFalling", "100 mV", "Single", "20 mV"},
                     {5, 6, 9, 10, 11, 12}.Select(Function(i) row.GetCell(i).StringCellValue))
    End Sub

End Class
