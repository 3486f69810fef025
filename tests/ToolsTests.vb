Imports System.Data.SqlClient
Imports System.Reflection
Imports FarPoint.Win.Spread

''' <summary>
''' The tools windows through their own handlers, against a database made by XBRLDatabseUpdate:
''' a validation finding clicked in frmValidation, the applicability of the schedules as the
''' instance generator reads it, the element search, the product / activity group look-up and
''' the master import from the previous version.
''' </summary>
Public Class ToolsTests
    Implements IClassFixture(Of SqlServerFixture)

    ''' <summary>
    ''' This class keeps its own record of the fixture it patched and builds its database with
    ''' TPXBRLTests.CreateDatabase.
    ''' </summary>
    Private Shared fixturePatched As SqlServerFixture

    Public Sub New(ByVal fixture As SqlServerFixture)
        If fixturePatched IsNot fixture Then
            TPXBRLTests.CreateDatabase(fixture)
            fixturePatched = fixture
        End If
        XBRL.TPXBRL.strRegConnectionString = fixture.ConnectionString("TPXBRL")
        XBRL.TPXBRL.cnTpXBRL = New SqlConnection(XBRL.TPXBRL.strRegConnectionString)
        XBRL.TPXBRL.cnTpXBRL.Open()
        ' Company 21 keeps this class's rows apart from those of TPXBRLTests, which uses company
        ' 7.
        XBRL.TPXBRL.intCompanyID = 21
        XBRL.TPXBRL.strFY = "2013-2014"
        XBRL.TPXBRL.strPreviousYear = "2012-2013"
        XBRL.TPXBRL.intNatureOfReport = 0
        XBRL.TPXBRL.LoadMandatoryElement()
    End Sub

    Private Sub Click(ByVal btn As Button)
        ' Calling the protected OnClick raises Click to the button's handlers on a form that is
        ' never shown.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(btn, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Clicks btn while every message box it shows is answered with OK.</summary>
    Private Sub ClickAnsweringOK(ByVal btn As Button)
        ' The timer ticks on the UI thread, and the modal message box keeps those ticks coming
        ' while it is open. Setting a box's DialogResult closes it. The boxes are collected first
        ' so that none closes while OpenForms is being enumerated.
        Dim tmrAnswer As New Timer With {.Interval = 50}
        AddHandler tmrAnswer.Tick, Sub()
                                       Dim lstBoxes As New List(Of Form)
                                       For Each frm As Form In Application.OpenForms
                                           If frm.GetType.Name.Contains("MessageBox") Then lstBoxes.Add(frm)
                                       Next
                                       For Each frm As Form In lstBoxes
                                           frm.DialogResult = DialogResult.OK
                                       Next
                                   End Sub
        tmrAnswer.Start()
        Try
            Click(btn)
        Finally
            ' Disposing in Finally stops the timer even when the click throws.
            tmrAnswer.Dispose()
        End Try
    End Sub

    ''' <summary>Runs the form's Load handler, as showing it from its menu item does.</summary>
    Private Sub Opened(ByVal frm As Form)
        ' The handler name is built from the form's Name plus "_Load", so it relies on the
        ' designer's naming.
        frm.GetType.GetMethod(frm.Name & "_Load", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, New Object() {frm, EventArgs.Empty})
    End Sub

    ''' <summary>A click (CellClick) or double-click (CellDoubleClick) on a cell, as the grid raises it.</summary>
    Private Sub Raise(ByVal spr As FpSpread, ByVal strEvent As String, ByVal intRow As Integer)
        ' The private field behind an event is named after the event plus "Event". DynamicInvoke
        ' calls every attached handler with a click on column 0 of the given row.
        Dim dlgHandlers As [Delegate] = GetType(FpSpread).GetField(strEvent & "Event", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(spr)
        dlgHandlers.DynamicInvoke(spr, New CellClickEventArgs(intRow, 0))
    End Sub

    <Fact>
    Public Sub ValidationFindingClickedMarksItsCellUntilTheWindowCloses()
        Dim frmBS As New XBRL.frmBalanceSheet
        Opened(frmBS)
        Click(frmBS.btnValidateData)
        Dim frmFindings As XBRL.frmValidation = XBRL.My.MyProject.Forms.frmValidation
        ' The first finding from the balance sheet's validation gives the row and column of its
        ' cell.
        Dim intRow As Integer = CInt(frmFindings.sprvalidation_Sheet1.Cells(0, 4).Text)
        Dim intCol As Integer = CInt(frmFindings.sprvalidation_Sheet1.Cells(0, 5).Text)
        ' The cell's own colour is kept so the restore on closing can be checked.
        Dim clrCell As Color = frmBS.sprBalanceSheet_Sheet1.Cells(intRow, intCol).BackColor

        Raise(frmFindings.sprvalidation, "CellClick", 0)
        Assert.Equal(Color.Red, frmBS.sprBalanceSheet_Sheet1.Cells(intRow, intCol).BackColor)
        Assert.Equal(intRow, frmBS.sprBalanceSheet_Sheet1.ActiveRowIndex)
        Assert.True(XBRL.TPXBRL.blnValidateData)

        ' Closing frmValidation restores the cell's colour, clears blnValidateData and sets
        ' ValidationRow back to 0.
        frmFindings.Close()
        Assert.Equal(clrCell, frmBS.sprBalanceSheet_Sheet1.Cells(intRow, intCol).BackColor)
        Assert.False(XBRL.TPXBRL.blnValidateData)
        Assert.Equal(0, XBRL.TPXBRL.ValidationRow)
        frmBS.Dispose()
    End Sub

    <Fact>
    Public Sub ApplicabilitySavedIsReadByTheGeneratorsQueryAndShownAgain()
        Dim frmFirst As New XBRL.frmScheduleApplicability
        Opened(frmFirst)
        Dim intEmployeeBenefits As Integer = -1
        For i As Integer = 0 To frmFirst.sprApplicability_Sheet1.RowCount - 1
            ' If no row holds EmployeeBenefits, the index stays -1 and the next line fails.
            If frmFirst.sprApplicability_Sheet1.Cells(i, 2).Text = "EmployeeBenefits" Then intEmployeeBenefits = i
        Next
        frmFirst.sprApplicability_Sheet1.Cells(intEmployeeBenefits, 1).Text = "Profit and Loss"
        ' The save shows a message box, which the timer answers with OK.
        ClickAnsweringOK(frmFirst.btnSave)
        frmFirst.Dispose()

        ' frmGenerateInstanceDocument.5.vb's query and its look-up of one schedule.
        Dim strSql As String = "Select * From [Applicability Of Schedule] Where CompanyID =" & XBRL.TPXBRL.intCompanyID.ToString _
                     & " And FY = @FY And ReportType = " & XBRL.TPXBRL.intNatureOfReport.ToString & " Order by ID"
        Dim da As New SqlDataAdapter(strSql, XBRL.TPXBRL.cnTpXBRL)
        da.SelectCommand.Parameters.AddWithValue("@FY", XBRL.TPXBRL.strFY)
        Dim dt As New DataTable
        da.Fill(dt)
        ' 45 rows under company 21 with the first one defaulted shows that the save writes every
        ' schedule of the grid, not only the edited one.
        Assert.Equal(45, dt.Rows.Count)
        Assert.Equal("BalanceSheet", dt.Rows(0)("ScheduleName"))
        Assert.Equal("Balance sheet", dt.Rows(0)("Applicability"))
        Assert.Equal("Profit and Loss", dt.Select("ScheduleName='EmployeeBenefits'")(0)("Applicability"))

        Dim frmAgain As New XBRL.frmScheduleApplicability
        Opened(frmAgain)
        ' The reopened grid shows the value at the same row index, so stored rows load back in
        ' grid order.
        Assert.Equal("Profit and Loss", frmAgain.sprApplicability_Sheet1.Cells(intEmployeeBenefits, 1).Text)
        frmAgain.Dispose()
    End Sub

    <Fact>
    Public Sub ElementFoundIsHighlightedInItsSchedule()
        Dim frmFind As New XBRL.frmFindSchedule
        Opened(frmFind)
        ' The search text has spaces and lower case, which the element name does not, yet the
        ' element is found.
        frmFind.txtElement.Text = "suppliers for goods"
        Click(frmFind.btnFind)
        Dim intFound As Integer = -1
        For i As Integer = 0 To frmFind.sprFind_Sheet1.RowCount - 1
            If frmFind.sprFind_Sheet1.Cells(i, 0).Text = "PaymentsToSuppliersForGoodsAndServices" Then intFound = i
        Next
        Assert.Equal("[100300] Cash flow statement, direct", frmFind.sprFind_Sheet1.Cells(intFound, 2).Text)

        ' The double-click leaves the element in strSearchedElement. The cash-flow form's Load
        ' then colours exactly one row yellow.
        Raise(frmFind.sprFind, "CellDoubleClick", intFound)
        Dim frmCashFlow As New XBRL.frmStmtOfCashFlowDirectMethod
        Opened(frmCashFlow)
        Dim intYellow As Integer = 0
        For i As Integer = 0 To frmCashFlow.sprStmtOfCashFlowDirtMethod_Sheet1.RowCount - 1
            If frmCashFlow.sprStmtOfCashFlowDirtMethod_Sheet1.Cells(i, 0).BackColor = Color.Yellow Then
                ' Trim removes the indent the tag carries.
                Assert.Equal("PaymentsToSuppliersForGoodsAndServices", Trim(frmCashFlow.sprStmtOfCashFlowDirtMethod_Sheet1.Cells(i, 0).Tag))
                intYellow += 1
            End If
        Next
        Assert.Equal(1, intYellow)
        ' The shared search is cleared so forms opened later highlight nothing.
        XBRL.TPXBRL.strSearchedElement = Nothing
        frmCashFlow.Dispose()
        frmFind.Dispose()
    End Sub

    <Fact>
    Public Sub ProductLookUpListsTheGroupsWhoseNameHoldsTheText()
        Dim frmProduct As New XBRL.frmFindProductOrActivityDetails
        Opened(frmProduct)
        ' "sugar" in lower case finds names starting with "Sugar", so case does not matter in this
        ' look-up.
        frmProduct.txtNameOfProduct.Text = "sugar"
        Click(frmProduct.btnFind)
        Assert.Equal(2, frmProduct.sprProduct_Sheet1.RowCount)
        Assert.Equal("1701", frmProduct.sprProduct_Sheet1.Cells(0, 0).Text)
        Assert.Equal("Sugar Confectionery or Chocolates", frmProduct.sprProduct_Sheet1.Cells(1, 1).Text)
        frmProduct.Dispose()
    End Sub

    ' Import Master answered Yes while the previous version's database is not on the server: the
    ' companies of the present database stay.
    <Fact>
    Public Sub MasterImportWithoutThePreviousVersionsDatabaseKeepsThePresentCompanies()
        ' A second database on the same server is reached by swapping the catalog in the
        ' connection string. A one-company CompanyInfo table is created in it.
        Using cnPresent As New SqlConnection(XBRL.TPXBRL.strRegConnectionString.Replace("Initial Catalog=TPXBRL", "Initial Catalog=GalreRen XBRL 2012"))
            cnPresent.Open()
            Dim cmdPresent As New SqlCommand("Create Table [CompanyInfo] ([CompanyID] int IDENTITY(1,1) PRIMARY KEY, [CompanyName] nvarchar(100))", cnPresent)
            cmdPresent.ExecuteNonQuery()
            cmdPresent = New SqlCommand("Insert Into [CompanyInfo] ([CompanyName]) Values ('Present Co')", cnPresent)
            cmdPresent.ExecuteNonQuery()

            Dim frmMain As New XBRL.frmMainForm
            ' The menu handler runs with no sender and every question answered Yes.
            ExistingFormsTests.Answering(Sub() frmMain.GetType.GetMethod("ImportMasterFromGalreRenXBRL20102011ToolStripMenuItem_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frmMain, New Object() {Nothing, EventArgs.Empty}), DialogResult.Yes)
            frmMain.Dispose()
            Assert.Equal("Present Co", New SqlCommand("Select CompanyName From [CompanyInfo]", cnPresent).ExecuteScalar())
        End Using
    End Sub
End Class
