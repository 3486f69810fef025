Imports System.Data.SqlClient
Imports FarPoint.Win.Spread

''' <summary>
''' The shared module's jobs against the SQL Server stand-in with a database made by DBPatches:
''' the save and load of vertical schedules and list grids, validation into frmValidation and the
''' per-computer form locks.
''' </summary>
Public Class TPXBRLTests
    Implements IClassFixture(Of SqlServerFixture)

    ' The stand-in whose database XBRLDatabseUpdate has made (once per fixture).
    Private Shared fixturePatched As SqlServerFixture

    ''' <summary>
    ''' The constructor runs once per test, but the fixture object is shared by the whole class.
    ''' Comparing it with the stored one means the patch program runs only when a new fixture
    ''' appears, and later tests reuse the database it built.
    ''' </summary>
    Public Sub New(ByVal fixture As SqlServerFixture)
        If fixturePatched IsNot fixture Then
            CreateDatabase(fixture)
            fixturePatched = fixture
        End If
        ' The module keeps its connection, company, year and report type in shared fields. Each
        ' test sets them again, so the module's queries and the checks below both filter on
        ' company 7, year 2013-2014 and report type 0.
        XBRL.TPXBRL.strRegConnectionString = fixture.ConnectionString("TPXBRL")
        XBRL.TPXBRL.cnTpXBRL = New SqlConnection(XBRL.TPXBRL.strRegConnectionString)
        XBRL.TPXBRL.cnTpXBRL.Open()
        XBRL.TPXBRL.intCompanyID = 7
        XBRL.TPXBRL.strFY = "2013-2014"
        XBRL.TPXBRL.strPreviousYear = "2012-2013"
        XBRL.TPXBRL.intNatureOfReport = 0
    End Sub

    ''' <summary>
    ''' Runs XBRLDatabseUpdate (its DBPatches) from a folder of its own against database TPXBRL.
    ''' </summary>
    Friend Shared Sub CreateDatabase(ByVal fixture As SqlServerFixture)
        ' The program and every file of its Database folder are copied into a folder named with a
        ' new GUID. The settings file written next to the program therefore belongs to this run
        ' alone.
        Dim strHere As String = AppDomain.CurrentDomain.BaseDirectory
        Dim strFolder As String = Path.Combine(Path.GetTempPath(), "TPXBRLTests-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Path.Combine(strFolder, "Database"))
        File.Copy(Path.Combine(strHere, "XBRLDatabseUpdate.exe"), Path.Combine(strFolder, "XBRLDatabseUpdate.exe"))
        For Each strFile As String In Directory.GetFiles(Path.Combine(strHere, "Database"))
            File.Copy(strFile, Path.Combine(strFolder, "Database", Path.GetFileName(strFile)))
        Next
        ' WriteXml writes the settings as a DataSet with one table, Table1, holding
        ' KeyName/KeyValue rows. Only the connection-string key is written, and it points at
        ' database TPXBRL.
        Dim dsSetting As New DataSet
        Dim dtSetting As DataTable = dsSetting.Tables.Add("Table1")
        dtSetting.Columns.Add("KeyName")
        dtSetting.Columns.Add("KeyValue")
        dtSetting.Rows.Add("SQLConnectionString", fixture.ConnectionString("TPXBRL"))
        dsSetting.WriteXml(Path.Combine(strFolder, "ApplicationSetting12.xml"))
        ' The executable's path is wrapped in quotes so that a temp path containing spaces stays
        ' one argument to mono.
        Dim psiProgram As New Diagnostics.ProcessStartInfo("mono", """" & Path.Combine(strFolder, "XBRLDatabseUpdate.exe") & """")
        psiProgram.UseShellExecute = False
        Using prcProgram As Diagnostics.Process = Diagnostics.Process.Start(psiProgram)
            ' The wait is limited to 120000 ms (two minutes). On timeout the process is killed and
            ' the fixture's log goes into the exception, so the failure shows what the server
            ' received.
            If Not prcProgram.WaitForExit(120000) Then
                prcProgram.Kill()
                Throw New InvalidOperationException("XBRLDatabseUpdate.exe did not end. Stand-in log:" & vbCrLf & fixture.Log)
            End If
        End Using
        Directory.Delete(strFolder, True)
    End Sub

    ''' <summary>
    ''' ExecuteScalar returns the first column of the first row, or Nothing when no row matches. It
    ''' runs on the module's own shared connection, so it sees exactly what the module wrote.
    ''' </summary>
    Private Function Scalar(ByVal strSql As String) As Object
        Return New SqlCommand(strSql, XBRL.TPXBRL.cnTpXBRL).ExecuteScalar()
    End Function

    ''' <summary>
    ''' Seeds or clears rows (Taxonomy, Cost - Taxonomy, BusinessRules, ManageXBRLForms) before a
    ''' step depends on them.
    ''' </summary>
    Private Sub Execute(ByVal strSql As String)
        Dim cmd As New SqlCommand(strSql, XBRL.TPXBRL.cnTpXBRL)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' A vertical sheet as the schedule forms build it: column 0 tagged with the element (with
    ''' its indent), column 1 current year, column 2 previous year; row 1 is an abstract row.
    ''' </summary>
    Private Function CashFlowSheet() As SheetView
        ' The tags of rows 0 and 2 start with four spaces, the indent the forms add. The count and
        ' CYAmount checks match on the bare element name, so save and load must get past the
        ' indent. Row 1 carries an Abstract element and grey amount cells, and the save is
        ' expected to leave it out.
        Dim sheet As New SheetView
        sheet.RowCount = 3
        sheet.ColumnCount = 3
        sheet.Cells(0, 0).Tag = "    ReceiptsFromSalesOfGoodsAndRenderingOfServices"
        sheet.Cells(1, 0).Tag = "CashFlowsFromUsedInOperatingActivitiesAbstract"
        sheet.Cells(1, 1).BackColor = Color.FromArgb(224, 224, 224)
        sheet.Cells(1, 2).BackColor = Color.FromArgb(224, 224, 224)
        sheet.Cells(2, 0).Tag = "    PaymentsToSuppliersForGoodsAndServices"
        Return sheet
    End Function

    <Fact>
    Public Sub VerticalScheduleSavedThenLoadedComesBack()
        ' Row 0 gets both years and a note on its current-year cell. Row 2 gets only the current
        ' year, so its previous-year cell stays empty through save and load.
        Dim sheet As SheetView = CashFlowSheet()
        sheet.Cells(0, 1).Text = "1500"
        sheet.Cells(0, 2).Text = "1200"
        sheet.Cells(0, 1).Note = "Includes export sales"
        sheet.Cells(2, 1).Text = "700"

        ' blnSaved is a shared flag the module sets, so it is read straight after the call, before
        ' anything else can change it.
        XBRL.TPXBRL.SaveVerticleSpreadDetails(sheet, "CashFlowDirectMethod")
        Assert.True(XBRL.TPXBRL.blnSaved)
        ' One row per element row, the abstract row left out, in the generator's shape.
        Assert.Equal(2, CInt(Scalar("Select Count(*) From [CashFlowDirectMethod] Where CompanyID = 7 And FY = '2013-2014' And ReportType = 0")))
        ' The value comes back as the string "1500", so CYAmount holds text. It matches on the
        ' bare element name, so the indent was trimmed before storing.
        Assert.Equal("1500", Scalar("Select CYAmount From [CashFlowDirectMethod] Where CompanyID = 7 And ElementName = 'ReceiptsFromSalesOfGoodsAndRenderingOfServices'"))

        ' Saving again replaces the rows instead of adding to them.
        XBRL.TPXBRL.SaveVerticleSpreadDetails(sheet, "CashFlowDirectMethod")
        ' The count is still 2 after the second save. A save that only inserted would give 4.
        Assert.Equal(2, CInt(Scalar("Select Count(*) From [CashFlowDirectMethod] Where CompanyID = 7 And FY = '2013-2014' And ReportType = 0")))

        ' A fresh sheet with the same tags and no values means every value checked below came from
        ' the database. Load takes the table name in brackets, while save took it bare.
        Dim loaded As SheetView = CashFlowSheet()
        XBRL.TPXBRL.LoadVerticleSpreadDetails(loaded, "[CashFlowDirectMethod]")
        ' blnLoadFromSave is set when saved rows were found. The last check of the next test shows
        ' it cleared when nothing matches.
        Assert.True(XBRL.TPXBRL.blnLoadFromSave)
        Assert.Equal("1500", loaded.Cells(0, 1).Text)
        Assert.Equal("1200", loaded.Cells(0, 2).Text)
        ' The note comes back with the amount, so notes are saved per cell alongside the values.
        Assert.Equal("Includes export sales", loaded.Cells(0, 1).Note)
        Assert.Equal("700", loaded.Cells(2, 1).Text)
    End Sub

    <Fact>
    Public Sub ListGridSavedThenLoadedComesBackForItsYearDetail()
        ' In a horizontal grid each column is tagged with its database column and each row is one
        ' record. Only the first two of the four rows are filled.
        Dim sheet As New SheetView
        sheet.RowCount = 4
        sheet.ColumnCount = 2
        sheet.Columns(0).Tag = "NameOfAuditFirm"
        sheet.Columns(1).Tag = "CategoryOfAuditor"
        sheet.Cells(0, 0).Text = "Rao and Co"
        sheet.Cells(0, 1).Text = "Auditors firm"
        sheet.Cells(1, 0).Text = "K. Mehta"
        sheet.Cells(1, 1).Text = "Individual"

        ' Bare and bracketed table names address the same table.
        XBRL.TPXBRL.SaveHoriZontalSpreadDetailsWithHeader(sheet, "2012-2013", "DetailsAuditorFY12", -1)
        Assert.True(XBRL.TPXBRL.blnSaved)
        ' 2 rows from a 4-row grid: the two empty rows are not stored.
        Assert.Equal(2, CInt(Scalar("Select Count(*) From [DetailsAuditorFY12] Where CompanyID = 7 And FY = '2013-2014' And YearDetail = '2012-2013'")))

        ' The loading sheet starts with one row, so the load must add a row for the second record
        ' to reach row 1.
        Dim loaded As New SheetView
        loaded.RowCount = 1
        loaded.ColumnCount = 2
        loaded.Columns(0).Tag = "NameOfAuditFirm"
        loaded.Columns(1).Tag = "CategoryOfAuditor"
        XBRL.TPXBRL.LoadHorizontalSpreadDetailsWithHeader(loaded, "2012-2013", "[DetailsAuditorFY12]", -1)
        Assert.True(XBRL.TPXBRL.blnLoadFromSave)
        Assert.Equal("Rao and Co", loaded.Cells(0, 0).Text)
        Assert.Equal("Individual", loaded.Cells(1, 1).Text)

        ' Another year detail has nothing saved.
        XBRL.TPXBRL.LoadHorizontalSpreadDetails(New SheetView, "2013-2014", "DetailsAuditorFY12")
        Assert.False(XBRL.TPXBRL.blnLoadFromSave)
    End Sub

    <Fact>
    Public Sub CostSheetColumnsSavedThenLoadedComeBackAsColumns()
        ' The cost-audit report sheet: rows tagged with the database columns, one auditor per column.
        Dim sheet As New SheetView
        ' This sheet is transposed: each row is tagged with a database column, and each column
        ' after 0 is one auditor. Column 1 fills the name and membership rows, column 2 only the
        ' name.
        sheet.RowCount = 3
        sheet.ColumnCount = 3
        sheet.Rows(0).Tag = "NameOfCostAuditorOrCostAuditorsFirm"
        sheet.Rows(1).Tag = "CostAuditorsObservationsOrSuggestionsExplanatory"
        sheet.Rows(2).Tag = "MembershipNumberOfMemberSigningReport"
        sheet.Cells(0, 1).Text = "S. Iyer and Associates"
        sheet.Cells(2, 1).Text = "M-10234"
        sheet.Cells(0, 2).Text = "Desai Cost Accountants"

        ' The save lives in XBRLCostAudit but reports through TPXBRL.blnSaved, a flag both modules
        ' share. The table name contains spaces and a hyphen, so it needs brackets in SQL.
        XBRL.XBRLCostAudit.SaveVerticleSpreadSubTableDetail(sheet, "2013-2014", "2013-2014", "Cost - CostAuditReport", 1)
        Assert.True(XBRL.TPXBRL.blnSaved)
        ' Two filled columns give 2 rows. Column 0 holds no auditor.
        Assert.Equal(2, CInt(Scalar("Select Count(*) From [Cost - CostAuditReport] Where CompanyID = 7 And FY = '2013-2014'")))

        ' The loading sheet has only one auditor column. Going from two columns to three below
        ' shows the load adds a column for each extra record.
        Dim loaded As New SheetView
        loaded.RowCount = 3
        loaded.ColumnCount = 2
        loaded.Rows(0).Tag = "NameOfCostAuditorOrCostAuditorsFirm"
        loaded.Rows(1).Tag = "CostAuditorsObservationsOrSuggestionsExplanatory"
        loaded.Rows(2).Tag = "MembershipNumberOfMemberSigningReport"
        XBRL.XBRLCostAudit.LoadVerticleSpreadSubTableDetail(loaded, "2013-2014", "[Cost - CostAuditReport]", 1)
        Assert.True(XBRL.TPXBRL.blnLoadFromSave)
        ' The second auditor gets a column of its own.
        Assert.Equal(3, loaded.ColumnCount)
        Assert.Equal("S. Iyer and Associates", loaded.Cells(0, 1).Text)
        Assert.Equal("M-10234", loaded.Cells(2, 1).Text)
        Assert.Equal("Desai Cost Accountants", loaded.Cells(0, 2).Text)
    End Sub

    <Fact>
    Public Sub ValidatingASheetWithoutAMandatoryValueListsTheElement()
        Dim sheet As SheetView = CashFlowSheet()
        ' Deleting before inserting makes the element mandatory whatever the patches left, without
        ' adding a duplicate. LoadMandatoryElement is called after the change, so validation works
        ' from the list it loads.
        Execute("Delete From [Taxonomy] Where ElementName = 'PaymentsToSuppliersForGoodsAndServices'")
        Execute("Insert Into [Taxonomy] (ElementName, Prefix, DataType, PeriodType, Abstract, Consolidated, Mandatory) Values ('PaymentsToSuppliersForGoodsAndServices', 'in-gaap', 'xbrli:monetaryItemType', 'duration', 'false', 0, 1)")
        XBRL.TPXBRL.LoadMandatoryElement()
        ' Only row 0 gets a value. Row 2, the mandatory element, stays empty and is the one
        ' finding expected.
        sheet.Cells(0, 1).Text = "1500"

        ' Closing the default frmValidation and zeroing ValidationRow starts the list empty, so
        ' the first finding lands in grid row 0.
        XBRL.My.MyProject.Forms.frmValidation.Close()
        XBRL.TPXBRL.ValidationRow = 0
        XBRL.TPXBRL.ValidateSheet(sheet)

        Dim grid As SheetView = XBRL.My.MyProject.Forms.frmValidation.sprvalidation_Sheet1
        ' ValidateSheet records the checked sheet in ActiveSheet. That is the sheet a finding in
        ' frmValidation refers back to.
        Assert.Same(sheet, XBRL.TPXBRL.ActiveSheet)
        Assert.Equal(1, XBRL.TPXBRL.ValidationRow)
        Assert.Equal(XBRL.TPXBRL.GetLabel("PaymentsToSuppliersForGoodsAndServices"), grid.Cells(0, 0).Text)
        Assert.Equal("It is Mandatory", grid.Cells(0, 1).Text)
        ' Grid columns 4 and 5 hold the empty cell's row and column as text. "2" is the sheet row
        ' of the mandatory element, and "1" is the current-year column.
        Assert.Equal("2", grid.Cells(0, 4).Text)
        Assert.Equal("1", grid.Cells(0, 5).Text)
        XBRL.My.MyProject.Forms.frmValidation.Close()
        XBRL.TPXBRL.ValidationRow = 0
    End Sub

    <Fact>
    Public Sub ValidationReadsOpeningTagsAsTheirElementAndCostSheetsByTheirRows()
        Execute("Delete From [Taxonomy] Where ElementName = 'PaymentsToSuppliersForGoodsAndServices'")
        Execute("Insert Into [Taxonomy] (ElementName, Prefix, DataType, PeriodType, Abstract, Consolidated, Mandatory) Values ('PaymentsToSuppliersForGoodsAndServices', 'in-gaap', 'xbrli:monetaryItemType', 'duration', 'false', 0, 1)")
        ' Cost - Taxonomy is seeded too, and both tables are read by the LoadMandatoryElement call
        ' that follows.
        Execute("Delete From [Cost - Taxonomy] Where ElementName = 'NameOfProductOrActivityGroup'")
        Execute("Insert Into [Cost - Taxonomy] (ElementName, Prefix, DataType, PeriodType, Abstract, Consolidated, Mandatory) Values ('NameOfProductOrActivityGroup', 'in-ca', 'xbrli:stringItemType', 'duration', 'false', 0, 1)")
        XBRL.TPXBRL.LoadMandatoryElement()

        ' A "-Opening" row is its element's row, labelled with the suffix.
        Dim sheet As New SheetView
        sheet.RowCount = 1 : sheet.ColumnCount = 3
        ' The tag has a "-Opening" suffix and no indent. Validation still finds the mandatory
        ' element behind it, and labels the finding with the element's label plus " - Opening".
        sheet.Cells(0, 0).Tag = "PaymentsToSuppliersForGoodsAndServices-Opening"
        XBRL.My.MyProject.Forms.frmValidation.Close()
        XBRL.TPXBRL.ValidationRow = 0
        XBRL.TPXBRL.ValidateSheet(sheet)
        Dim grid As SheetView = XBRL.My.MyProject.Forms.frmValidation.sprvalidation_Sheet1
        Assert.Equal(1, XBRL.TPXBRL.ValidationRow)
        Assert.Equal(XBRL.TPXBRL.GetLabel("PaymentsToSuppliersForGoodsAndServices") & " - Opening", grid.Cells(0, 0).Text)

        ' A cost sheet with element rows is checked row by row even when its columns carry Tags.
        Dim cost As New SheetView
        cost.RowCount = 2 : cost.ColumnCount = 2
        ' Row 0 carries a cost element and column 1 also has a tag. "0" in grid column 4 shows the
        ' finding refers to sheet row 0, so the row tags decide the element.
        cost.Rows.Get(0).Tag = "NameOfProductOrActivityGroup"
        cost.Columns.Get(1).Tag = "PrincipalDueRemainingUnpaid"
        XBRL.My.MyProject.Forms.frmValidation.Close()
        XBRL.TPXBRL.ValidationRow = 0
        XBRL.XBRLCostAudit.ValidateCostAuditReport(cost)
        grid = XBRL.My.MyProject.Forms.frmValidation.sprvalidation_Sheet1
        Assert.Equal(1, XBRL.TPXBRL.ValidationRow)
        Assert.Equal("0", grid.Cells(0, 4).Text)
        XBRL.My.MyProject.Forms.frmValidation.Close()
        XBRL.TPXBRL.ValidationRow = 0
    End Sub

    ''' <summary>Runs one of frm's own event handlers as a click on sender does.</summary>
    Private Sub Press(ByVal frm As Form, ByVal strHandler As String, ByVal sender As Object)
        ' Event handlers are private, so they are looked up by name with NonPublic and Instance
        ' flags. A wrong name makes GetMethod return Nothing and the Invoke fail.
        frm.GetType.GetMethod(strHandler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, New Object() {sender, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub ShareholdingValidationChecksOnlyTheRowsTheUserFilled()
        ' The mandatory list is loaded before the form's Load handler runs. The form is never
        ' shown; its handlers are called directly.
        XBRL.TPXBRL.LoadMandatoryElement()
        Dim frm As New XBRL.frmShareCapital
        Press(frm, "frmShareCapital_Load", frm)
        ' Row 1 is complete, row 2 lacks its shareholder's name; rows 3 to 10 hold only their
        ' members in the hidden column.
        For intRow As Integer = 0 To 1
            ' Rows 0 and 1 get the same class, country, shares and percentage. Only row 0 gets a
            ' shareholder name in column 3, so the one finding must be the name in row 1.
            frm.sprShareHolding_Sheet1.Cells(intRow, 1).Text = "EquityShares1Member"
            frm.sprShareHolding_Sheet1.Cells(intRow, 2).Text = "Equity"
            frm.sprShareHolding_Sheet1.Cells(intRow, 4).Text = "India"
            frm.sprShareHolding_Sheet1.Cells(intRow, 6).Text = "500000"
            frm.sprShareHolding_Sheet1.Cells(intRow, 7).Text = "25"
        Next
        frm.sprShareHolding_Sheet1.Cells(0, 3).Text = "Rao Holdings Pvt Ltd"

        ' The handler named for another button is invoked with the share-holding button as sender,
        ' the way the click would arrive.
        Press(frm, "btnValidateDataClasses_Click", frm.btnValidateDataShareHolding)
        Dim grid As SheetView = XBRL.My.MyProject.Forms.frmValidation.sprvalidation_Sheet1
        Assert.Equal(1, XBRL.TPXBRL.ValidationRow)
        Assert.Equal(XBRL.TPXBRL.GetLabel("NameOfShareholder"), grid.Cells(0, 0).Text)
        ' "1" is the sheet row of the second shareholder. The eight rows holding only their hidden
        ' member produced no finding.
        Assert.Equal("1", grid.Cells(0, 4).Text)
        XBRL.My.MyProject.Forms.frmValidation.Close()
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub DirectorsReportTextBlockIsReadFromItsBox()
        XBRL.TPXBRL.LoadMandatoryElement()
        Dim frm As New XBRL.FrmDisclosuresDirectorsReport
        Press(frm, "FrmDisclosuresDirectorsReport_Load", frm)
        ' The text block (hidden row 0) is typed in the box above the grid: listed only when empty.
        For Each strText As String In {"The directors present their report.", ""}
            frm.rtxtDisclosure.Text = strText
            Press(frm, "btnValidateData_Click", frm.btnValidateData)
            Dim grid As SheetView = XBRL.My.MyProject.Forms.frmValidation.sprvalidation_Sheet1
            Dim blnListed As Boolean = False
            For intRow As Integer = 0 To XBRL.TPXBRL.ValidationRow - 1
                If grid.Cells(intRow, 4).Text = "0" Then blnListed = True
            Next
            Assert.Equal(strText = "", blnListed)
            XBRL.My.MyProject.Forms.frmValidation.Close()
        Next
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub DirectorsReportSavedHereIsNotSavedOverWhereItIsOpenOnAnotherComputer()
        XBRL.TPXBRL.LoadMandatoryElement()
        Dim frm As New XBRL.FrmDisclosuresDirectorsReport
        Press(frm, "FrmDisclosuresDirectorsReport_Load", frm)
        ' Cell (1,1) holds DescriptionOfStateOfCompanysAffairs, the element the query below reads
        ' back from DisclosuresDirectorReport.
        frm.sprDisclosure_Sheet1.Cells(1, 1).Text = "The company did well."
        Assert.Equal(1, ExistingFormsTests.Answering(Sub() Press(frm, "btnSave_Click", frm.btnSave)))
        Dim strAffairs As String = "Select CYAmount From DisclosuresDirectorReport Where CompanyID = 7 And FY = '2013-2014' And ElementName = 'DescriptionOfStateOfCompanysAffairs'"
        Assert.Equal("The company did well.", Scalar(strAffairs))
        frm.Dispose()

        ' Opened while another computer has the form open: view-only. A value and a footnote typed
        ' here and a Yes to every question on closing leave that computer's data as it is.
        Execute("Insert Into ManageXBRLForms (CompanyID, ComputerName, FormName, FormDescription) Values (7, 'ACCOUNTS-PC2', 'FrmDisclosuresDirectorsReport', 'Directors report')")
        Dim frmViewOnly As New XBRL.FrmDisclosuresDirectorsReport
        Press(frmViewOnly, "FrmDisclosuresDirectorsReport_Load", frmViewOnly)
        Execute("Delete From ManageXBRLForms Where ComputerName = 'ACCOUNTS-PC2'")
        Assert.False(frmViewOnly.btnSave.Enabled)
        ' The cell is made active before the edit, as a user's edit would be. The footnote is
        ' confirmed with OK before the form closes.
        frmViewOnly.sprDisclosure_Sheet1.SetActiveCell(1, 1)
        frmViewOnly.sprDisclosure_Sheet1.Cells(1, 1).Text = "The company did badly."
        frmViewOnly.txtFootNote.Text = "Typed on this computer"
        Press(frmViewOnly, "btnOk_Click", frmViewOnly.btnOk)
        ' The closing handler gets a user close with Cancel False and is invoked with every
        ' question answered Yes.
        Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
        Assert.Equal(0, ExistingFormsTests.Answering(Sub() frmViewOnly.GetType.GetMethod("FrmDisclosuresDirectorsReport_FormClosing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frmViewOnly, New Object() {frmViewOnly, closing}), DialogResult.Yes))
        ' The text saved by the first form is still there.
        Assert.Equal("The company did well.", Scalar(strAffairs))
        frmViewOnly.Dispose()
    End Sub

    <Fact>
    Public Sub DirectorsSigningTheReportValidatedWithASigningDateThatIsNoDate()
        Dim frm As New XBRL.FrmDisclosuresDirectorsReport
        Press(frm, "FrmDisclosuresDirectorsReport_Load", frm)
        ' Row 30 holds the meeting date as dd/MM/yyyy. The director's column 5 holds words, not a
        ' date.
        frm.sprDisclosure_Sheet1.Cells(30, 1).Text = "15/05/2014"
        frm.SprDirecorReport_Sheet1.Cells(0, 0).Text = "Anil"
        frm.SprDirecorReport_Sheet1.Cells(0, 5).Text = "after the meeting"
        ' Text that is no date is not compared with the meeting's date; the validation still ends
        ' in its list.
        Press(frm, "btnValidateDataDirectorSigningBoardReport_Click", frm.btnValidateDataDirectorSigningBoardReport)
        ' Visible shows the handler ran through to showing its list rather than stopping at the
        ' text it could not read as a date.
        Assert.True(XBRL.My.MyProject.Forms.frmValidation.Visible)
        XBRL.My.MyProject.Forms.frmValidation.Close()
        XBRL.TPXBRL.ValidationRow = 0
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub RuleAndReferenceOfACellAreThoseOfItsTaxonomyElement()
        Execute("Delete From [BusinessRules] Where ElementName = 'ReservesAndSurplus'")
        ' The rule is stored under the bare element, yet LoadRule is asked for
        ' "ReservesAndSurplus-Closing". Getting it back shows the suffix is stripped before the
        ' look-up.
        Execute("Insert Into [BusinessRules] (ElementName, BusinessRule) Values ('ReservesAndSurplus', 'ReservesAndSurplus = Reserves')")
        XBRL.TPXBRL.LoadMandatoryElement()

        Assert.Equal("ReservesAndSurplus = Reserves", XBRL.TPXBRL.LoadRule("ReservesAndSurplus-Closing", False))
        Dim strReference As String = XBRL.TPXBRL.LoadLabelDefination("ReservesAndSurplus-Closing", False)
        ' The reference starts with prefix:element and gives the period type, both taken from the
        ' element's Taxonomy row.
        Assert.StartsWith("in-gaap:ReservesAndSurplus", strReference)
        Assert.Contains("Period type : instant", strReference)
    End Sub

    <Fact>
    Public Sub FormLockOfAnotherComputerIsSeenAndOwnLocksAreNot()
        ' The lock table is emptied so the counts below are exact.
        Execute("Delete From ManageXBRLForms")
        ' The lock another computer's setFormStatus leaves.
        Execute("Insert Into ManageXBRLForms (CompanyID, ComputerName, FormName, FormDescription) Values (7, 'ACCOUNTS-PC2', 'frmStmtOfCashFlowDirectMethod', 'Cash flow statement')")

        ' True means another computer holds the form. The holder's computer name is left in
        ' UserCompName.
        Assert.True(XBRL.TPXBRL.GetFormStatus("frmStmtOfCashFlowDirectMethod"))
        Assert.Equal("ACCOUNTS-PC2", XBRL.TPXBRL.UserCompName)

        ' This computer's own lock does not block it, and "ALL" releases only its own locks.
        Using frm As New Form
            frm.Text = "Income statement"
            XBRL.TPXBRL.setFormStatus("frmIncomeStatementMain", frm)
        End Using
        Assert.False(XBRL.TPXBRL.GetFormStatus("frmIncomeStatementMain"))
        Assert.Equal(2, CInt(Scalar("Select Count(*) From ManageXBRLForms")))
        ' "ALL" removes only this computer's locks. The other computer's row is the single one
        ' left.
        XBRL.TPXBRL.deleteFormStatus("ALL")
        Assert.Equal("ACCOUNTS-PC2", Scalar("Select ComputerName From ManageXBRLForms"))
        Assert.Equal(1, CInt(Scalar("Select Count(*) From ManageXBRLForms")))
    End Sub

    ' A copy opened while another computer holds the form is read-only: closing it after an edit,
    ' with every message box answered Yes, saves nothing over the other computer's data.
    <Fact>
    Public Sub CopyOpenedWhileAnotherComputerHoldsTheFormSavesNothingWhenClosed()
        Execute("Delete From ManageXBRLForms")
        ' Company 7's income statement rows are cleared so a count of 0 at the end means the close
        ' saved nothing.
        Execute("Delete From IncomeStatementMain Where CompanyID = 7")
        Execute("Insert Into ManageXBRLForms (CompanyID, ComputerName, FormName, FormDescription) Values (7, 'ACCOUNTS-PC2', 'frmIncomeStatementMain', 'Statement of profit and loss')")
        XBRL.TPXBRL.LoadMandatoryElement()
        Dim frm As New XBRL.frmIncomeStatementMain
        ' Load, edit and close all run inside Answering, so every box shown on the way is answered
        ' Yes, including any that appears while loading.
        ExistingFormsTests.Answering(Sub()
                                         Press(frm, "frmIncomeStatementMain_Load", frm)
                                         Assert.False(frm.btnSave.Enabled)
                                         frm.sprIncomeStatement_Sheet1.Cells(3, 1).Text = "500"
                                         ' EditChange is raised with no event args to mark the
                                         ' sheet changed, as typing would. That way the close has
                                         ' an unsaved edit to ask about.
                                         frm.GetType.GetMethod("sprIncomeStatement_EditChange", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, New Object() {frm.sprIncomeStatement, Nothing})
                                         frm.GetType.GetMethod("frmIncomeStatementMain_FormClosing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, New Object() {frm, New FormClosingEventArgs(CloseReason.UserClosing, False)})
                                     End Sub, DialogResult.Yes)
        frm.Dispose()
        Assert.Equal(0, CInt(Scalar("Select Count(*) From IncomeStatementMain Where CompanyID = 7")))
        ' The lock is removed so later tests do not see the form held.
        Execute("Delete From ManageXBRLForms")
    End Sub

End Class
