Imports System.Data.SqlClient

''' <summary>
''' The Excel import against the SQL Server stand-in with a database made by DBPatches:
''' filled template copies (Data\ExcelImport*.xls) imported into the schedule tables through the
''' schedule forms' grids, with the values it cannot place reported, and the fill of a schedule
''' cell from the workbook shown in frmFillFromExcelFile.
''' </summary>
Public Class ExcelImportTests
    Implements IClassFixture(Of SqlServerFixture)

    Private Shared fixturePatched As SqlServerFixture

    Public Sub New(ByVal fixture As SqlServerFixture)
        If fixturePatched IsNot fixture Then
            TPXBRLTests.CreateDatabase(fixture)
            fixturePatched = fixture
        End If
        XBRL.TPXBRL.strRegConnectionString = fixture.ConnectionString("TPXBRL")
        XBRL.TPXBRL.cnTpXBRL = New SqlConnection(XBRL.TPXBRL.strRegConnectionString)
        XBRL.TPXBRL.cnTpXBRL.Open()
        XBRL.TPXBRL.intCompanyID = 18
        XBRL.TPXBRL.strFY = "2013-2014"
        XBRL.TPXBRL.strPreviousYear = "2012-2013"
        XBRL.TPXBRL.intNatureOfReport = 0
    End Sub

    Private Shared Function DataFile(ByVal strName As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", strName)
    End Function

    Private Function Scalar(ByVal strSql As String) As Object
        Return New SqlCommand(strSql, XBRL.TPXBRL.cnTpXBRL).ExecuteScalar()
    End Function

    <Fact>
    Public Sub TemplateValuesGoIntoTheirScheduleTablesAndTheRestIsReported()
        ' A current-year value of the balance sheet, a previous-year value of the statement of
        ' profit and loss, and a value in a row whose element no schedule form has.
        Dim frmImport As New XBRL.frmImportFromExcell
        Dim strReport As String = XBRL.XBRLCostAudit.ImportExcelTemplate(DataFile("ExcelImportTemplate.xls"), frmImport.strSchedules, False)
        frmImport.Dispose()

        Assert.Equal(1500, Val(Scalar("Select CYAmount From [BalanceSheetFY12] Where CompanyID = 18 And FY = '2013-2014' And ReportType = 0 And ElementName = 'TradePayables'") & ""))
        Assert.Equal(2500, Val(Scalar("Select PYAmount From [IncomeStatementMain] Where CompanyID = 18 And FY = '2013-2014' And ReportType = 0 And ElementName = 'RevenueFromSaleOfProducts'") & ""))
        ' Saved as the form saves: a row for every element row of the grid.
        Assert.True(CInt(Scalar("Select Count(*) From [BalanceSheetFY12] Where CompanyID = 18")) > 30)
        Assert.Contains("NoSuchElement = 7", strReport)
        Assert.EndsWith("2 values imported, 1 not placed.", strReport.TrimEnd)
    End Sub

    <Fact>
    Public Sub CostTemplateKeepsARecordPerYearOfTheForm()
        ' Financial position has the years of its cboFY; general information only the current year,
        ' so its previous-year value cannot be placed.
        Dim frmImport As New XBRL.frmImportFromExcellXBRLCOST
        Dim strReport As String = XBRL.XBRLCostAudit.ImportExcelTemplate(DataFile("ExcelImportCostTemplate.xls"), frmImport.strSchedules, True)
        frmImport.Dispose()

        Assert.Equal("Excel Import Ltd", Scalar("Select NameOfCompany From [Cost - GeneralInformation] Where CompanyID = 18 And FY = '2013-2014' And YearDetail = '2013-2014'"))
        Assert.Equal(800, Val(Scalar("Select NetFixedAssets From [Cost - FinancialPositionAndRatioAnalysis] Where CompanyID = 18 And FY = '2013-2014' And YearDetail = '2013-2014'") & ""))
        Assert.Equal(700, Val(Scalar("Select NetFixedAssets From [Cost - FinancialPositionAndRatioAnalysis] Where CompanyID = 18 And FY = '2013-2014' And YearDetail = '2012-2013'") & ""))
        Assert.Contains("NameOfCompany = Previous Name Ltd", strReport)
        Assert.EndsWith("3 values imported, 1 not placed.", strReport.TrimEnd)
    End Sub

    <Fact>
    Public Sub DoubleClickCopiesTheSelectedWorkbookCell()
        Dim frmFill As XBRL.frmFillFromExcelFile = XBRL.My.MyProject.Forms.frmFillFromExcelFile
        Dim Sheet As New FarPoint.Win.Spread.SheetView With {.RowCount = 1, .ColumnCount = 3}
        frmFill.Show()
        Try
            frmFill.LoadWorkbook(DataFile("ExcelImportTemplate.xls"))
            ' The balance sheet's trade payables, current year (row 3, column C).
            frmFill.sprExcel_Sheet1.SetActiveCell(2, 2)
            XBRL.XBRLCostAudit.LoadExcelData(Sheet, 0, 1)
            Assert.Equal(1500, Val(Sheet.Cells(0, 1).Text))
        Finally
            frmFill.Close()
        End Try
    End Sub
End Class
