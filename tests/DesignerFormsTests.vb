Imports System.Data.SqlClient
Imports System.Reflection
Imports FarPoint.Win.Spread

''' <summary>
''' The four forms completed from their designer pieces: values typed into each, saved with the
''' form's own Save button and read back by opening the form again, against the SQL Server
''' stand-in with a database made by DBPatches.
''' </summary>
Public Class DesignerFormsTests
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
        XBRL.TPXBRL.intCompanyID = 9
        XBRL.TPXBRL.strFY = "2013-2014"
        XBRL.TPXBRL.strPreviousYear = "2012-2013"
        XBRL.TPXBRL.intNatureOfReport = 0
        XBRL.TPXBRL.intRed = 207 : XBRL.TPXBRL.intGreen = 239 : XBRL.TPXBRL.intBlue = 252
        XBRL.TPXBRL.LoadMandatoryElement()
    End Sub

    ''' <summary>
    ''' Runs one of the form's own handlers (its Load, a button's click, a grid's "Details"
    ''' button), answering each message box it shows with OK (Yes). The forms are MDI children of a
    ''' main form that is not shown, so they get no window: their controls cannot be clicked.
    ''' </summary>
    Private Sub Handle(ByVal frmForm As Form, ByVal strHandler As String, ByVal objArgs As EventArgs)
        Dim miHandler As MethodInfo = frmForm.GetType().GetMethod(strHandler, BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim tmrAnswer As New Timer With {.Interval = 100}
        AddHandler tmrAnswer.Tick, Sub()
                                       For intForm As Integer = Application.OpenForms.Count - 1 To 0 Step -1
                                           If Application.OpenForms(intForm).Modal Then Application.OpenForms(intForm).DialogResult = DialogResult.Yes
                                       Next
                                   End Sub
        tmrAnswer.Start()
        If miHandler.GetParameters().Length = 1 Then
            miHandler.Invoke(frmForm, New Object() {objArgs})
        Else
            miHandler.Invoke(frmForm, New Object() {Nothing, objArgs})
        End If
        tmrAnswer.Dispose()
    End Sub

    ''' <summary>A new form as its menu item opens it, its Load code run.</summary>
    Private Function Opened(Of T As {Form, New})() As T
        Dim frmForm As New T
        Handle(frmForm, "OnLoad", EventArgs.Empty)
        Return frmForm
    End Function

    <Fact>
    Public Sub ReservesAndTheirStatementOfChangesSavedComeBackWhenReopened()
        Dim frmReserves = Opened(Of XBRL.frmNotesReservesAndSurplus)()
        frmReserves.sprReservesAndSurplus_Sheet1.Cells(1, 1).Text = "1000"  ' Reserves-Opening
        frmReserves.sprReservesAndSurplus_Sheet1.Cells(4, 2).Text = "40"    ' ProfitLossForPeriod, previous year
        Handle(frmReserves, "btnSave_Click", EventArgs.Empty)
        Handle(frmReserves, "sprReservesAndSurplus_ButtonClicked", New EditorNotifyEventArgs(0, 1))
        Assert.Equal("2013-2014", frmReserves.lblFY.Text)
        frmReserves.sprStatemetofChangesInReserves_Sheet1.Cells(1, 1).Text = "500"   ' CapitalReservesMember, opening
        frmReserves.sprStatemetofChangesInReserves_Sheet1.Cells(25, 2).Text = "75"   ' SurplusMember, profit
        Handle(frmReserves, "btnsubmit_Click", EventArgs.Empty)
        frmReserves.Close()
        ' The generator reads one row per component of reserves, the element in its column.
        Assert.Equal("500.00", New SqlCommand("Select [Reserves-Opening] From [Notes ResurveAndSurplus - ChangesInReserveFY12] Where CompanyID = 9 And YearDetail = '2013-2014' And MemberName = 'CapitalReservesMember'", XBRL.TPXBRL.cnTpXBRL).ExecuteScalar())

        frmReserves = Opened(Of XBRL.frmNotesReservesAndSurplus)()
        Assert.Equal(1000, Val(frmReserves.sprReservesAndSurplus_Sheet1.Cells(1, 1).Text))
        Assert.Equal(40, Val(frmReserves.sprReservesAndSurplus_Sheet1.Cells(6, 2).Text))  ' AdditionsToReserves
        Handle(frmReserves, "sprReservesAndSurplus_ButtonClicked", New EditorNotifyEventArgs(0, 1))
        Assert.Equal(500, Val(frmReserves.sprStatemetofChangesInReserves_Sheet1.Cells(0, 1).Text))  ' ReservesMember total
        Assert.Equal(75, Val(frmReserves.sprStatemetofChangesInReserves_Sheet1.Cells(25, 2).Text))
        ' The previous year has a statement of its own.
        Handle(frmReserves, "sprReservesAndSurplus_ButtonClicked", New EditorNotifyEventArgs(0, 2))
        Assert.Equal("", frmReserves.sprStatemetofChangesInReserves_Sheet1.Cells(1, 1).Text)
        frmReserves.Close()
    End Sub

    <Fact>
    Public Sub SubclassificationOfIncomeAndExpensesSavedComesBackWhenReopened()
        Dim frmNotes = Opened(Of XBRL.frmNotesSubClassificationIncomeExpense)()
        frmNotes.sprNotes_Sheet1.Cells(4, 1).Text = "12345"  ' RevenueFromSaleOfProductsGross
        Handle(frmNotes, "btnSave_Click", EventArgs.Empty)
        frmNotes.Close()

        frmNotes = Opened(Of XBRL.frmNotesSubClassificationIncomeExpense)()
        Assert.Equal(12345, Val(frmNotes.sprNotes_Sheet1.Cells(4, 1).Text))
        frmNotes.Close()
    End Sub

    <Fact>
    Public Sub AdditionalDisclosuresAndTheirMSMEDDetailsSavedComeBackWhenReopened()
        Dim frmDisclosures = Opened(Of XBRL.frmAddtInfoRegToBalSht)()
        frmDisclosures.sprAdditionalInfoRelBaSheet1_Sheet1.Cells(4, 1).Text = "250"  ' ClaimsAgainstCompanyNotAcknowledgedAsDebt
        Handle(frmDisclosures, "btnSave_Click", EventArgs.Empty)
        Handle(frmDisclosures, "sprAdditionalInfoRelBaSheet1_ButtonClicked", New EditorNotifyEventArgs(27, 1))
        Assert.Equal("2013-2014", frmDisclosures.lblFY2.Text)
        frmDisclosures.sprMSMED_Sheet1.Cells(0, 0).Text = "1000"
        frmDisclosures.sprMSMED_Sheet1.Cells(0, 1).Text = "50"
        Handle(frmDisclosures, "btnSaveMSMED_Click", EventArgs.Empty)
        frmDisclosures.Close()

        frmDisclosures = Opened(Of XBRL.frmAddtInfoRegToBalSht)()
        Assert.Equal(250, Val(frmDisclosures.sprAdditionalInfoRelBaSheet1_Sheet1.Cells(4, 1).Text))
        Handle(frmDisclosures, "sprAdditionalInfoRelBaSheet1_ButtonClicked", New EditorNotifyEventArgs(27, 1))
        Assert.Equal(1050, Val(frmDisclosures.sprMSMED_Sheet1.Cells(0, 2).Text))  ' total principal and interest
        frmDisclosures.Close()
    End Sub

    <Fact>
    Public Sub EquityShareWarrantsOpeningIsThePreviousYearsClosing()
        Dim frmDisclosures = Opened(Of XBRL.frmAddtInfoRegToBalSht)()
        ' Rows 63 to 68: opening, additions, deductions, changes and closing of the warrants.
        frmDisclosures.sprAdditionalInfoRelBaSheet1_Sheet1.Cells(63, 2).Text = "100"
        frmDisclosures.sprAdditionalInfoRelBaSheet1_Sheet1.Cells(65, 2).Text = "30"
        frmDisclosures.sprAdditionalInfoRelBaSheet1_Sheet1.Cells(66, 2).Text = "10"
        Assert.Equal(120, Val(frmDisclosures.sprAdditionalInfoRelBaSheet1_Sheet1.Cells(68, 2).Text))
        Assert.Equal(120, Val(frmDisclosures.sprAdditionalInfoRelBaSheet1_Sheet1.Cells(63, 1).Text))
        frmDisclosures.Close()
    End Sub

    <Fact>
    Public Sub AbridgedCostStatementSavedComesBackForItsYear()
        Dim frmCost = Opened(Of XBRL.frmCostAbridgedCostStatement)()
        frmCost.sprTypeOfIndirectTaxesOfCompany_Sheet1.Cells(5, 1).Text = "500"    ' ActualProductionQuantity
        frmCost.sprTypeOfIndirectTaxesOfCompany_Sheet1.Cells(14, 1).Text = "7000"  ' CostOfMaterialsConsumed
        Handle(frmCost, "btnSave_Click", EventArgs.Empty)
        frmCost.Close()

        frmCost = Opened(Of XBRL.frmCostAbridgedCostStatement)()
        Assert.Equal("2013-2014", frmCost.cboFY.Text)
        Assert.Equal(500, Val(frmCost.sprTypeOfIndirectTaxesOfCompany_Sheet1.Cells(5, 1).Text))
        Assert.Equal(7000, Val(frmCost.sprTypeOfIndirectTaxesOfCompany_Sheet1.Cells(14, 1).Text))
        frmCost.cboFY.SelectedIndex = 1
        Assert.Equal("", frmCost.sprTypeOfIndirectTaxesOfCompany_Sheet1.Cells(5, 1).Text)
        frmCost.Close()
    End Sub

    <Fact>
    Public Sub AbridgedCostStatementDeleteRemovesOnlyTheYearShown()
        Dim frmCost = Opened(Of XBRL.frmCostAbridgedCostStatement)()
        frmCost.sprTypeOfIndirectTaxesOfCompany_Sheet1.Cells(5, 1).Text = "500"    ' ActualProductionQuantity
        Handle(frmCost, "btnSave_Click", EventArgs.Empty)
        frmCost.cboFY.SelectedIndex = 1
        frmCost.sprTypeOfIndirectTaxesOfCompany_Sheet1.Cells(5, 1).Text = "450"
        Handle(frmCost, "btnSave_Click", EventArgs.Empty)
        ' Delete with the previous year shown removes that year's groups, not the current year's.
        Handle(frmCost, "btnDelete_Click", EventArgs.Empty)
        frmCost.Close()

        frmCost = Opened(Of XBRL.frmCostAbridgedCostStatement)()
        Assert.Equal(500, Val(frmCost.sprTypeOfIndirectTaxesOfCompany_Sheet1.Cells(5, 1).Text))
        frmCost.cboFY.SelectedIndex = 1
        Assert.Equal("", frmCost.sprTypeOfIndirectTaxesOfCompany_Sheet1.Cells(5, 1).Text)
        frmCost.Close()
    End Sub

End Class
