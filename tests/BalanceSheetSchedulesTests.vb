Imports System.Data.SqlClient
Imports FarPoint.Win.Spread

''' <summary>
''' The balance sheet and its note forms through their own Save, Load and fill code,
''' against the SQL Server stand-in with a database made by XBRLDatabseUpdate: the balance sheet
''' kept over a close and reopen and filled from the notes, and one round trip for each kind of
''' detail grid (a list grid, a grid of fixed element rows, and a child grid keyed by RelatedID).
''' </summary>
Public Class BalanceSheetSchedulesTests
    Implements IClassFixture(Of SqlServerFixture)

    Private Shared fixturePatched As SqlServerFixture

    Public Sub New(ByVal fixture As SqlServerFixture)
        If fixturePatched IsNot fixture Then
            CreateDatabase(fixture)
            fixturePatched = fixture
        End If
        XBRL.TPXBRL.strRegConnectionString = fixture.ConnectionString("BalanceSheetSchedules")
        XBRL.TPXBRL.cnTpXBRL = New SqlConnection(XBRL.TPXBRL.strRegConnectionString)
        XBRL.TPXBRL.cnTpXBRL.Open()
        XBRL.TPXBRL.intCompanyID = 11
        XBRL.TPXBRL.strFY = "2013-2014"
        XBRL.TPXBRL.strPreviousYear = "2012-2013"
        XBRL.TPXBRL.intNatureOfReport = 0
        XBRL.TPXBRL.intRed = 207
        XBRL.TPXBRL.intGreen = 239
        XBRL.TPXBRL.intBlue = 252
        XBRL.TPXBRL.LoadMandatoryElement()
    End Sub

    ''' <summary>
    ''' Runs XBRLDatabseUpdate from a folder of its own against database BalanceSheetSchedules.
    ''' </summary>
    Private Shared Sub CreateDatabase(ByVal fixture As SqlServerFixture)
        Dim strHere As String = AppDomain.CurrentDomain.BaseDirectory
        Dim strFolder As String = Path.Combine(Path.GetTempPath(), "BalanceSheetSchedulesTests-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Path.Combine(strFolder, "Database"))
        File.Copy(Path.Combine(strHere, "XBRLDatabseUpdate.exe"), Path.Combine(strFolder, "XBRLDatabseUpdate.exe"))
        For Each strFile As String In Directory.GetFiles(Path.Combine(strHere, "Database"))
            File.Copy(strFile, Path.Combine(strFolder, "Database", Path.GetFileName(strFile)))
        Next
        Dim dsSetting As New DataSet
        Dim dtSetting As DataTable = dsSetting.Tables.Add("Table1")
        dtSetting.Columns.Add("KeyName")
        dtSetting.Columns.Add("KeyValue")
        dtSetting.Rows.Add("SQLConnectionString", fixture.ConnectionString("BalanceSheetSchedules"))
        dsSetting.WriteXml(Path.Combine(strFolder, "ApplicationSetting12.xml"))
        Using prcProgram As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", """" & Path.Combine(strFolder, "XBRLDatabseUpdate.exe") & """") With {.UseShellExecute = False})
            If Not prcProgram.WaitForExit(120000) Then
                prcProgram.Kill()
                Throw New InvalidOperationException("XBRLDatabseUpdate.exe did not end. Stand-in log:" & vbCrLf & fixture.Log)
            End If
        End Using
        Directory.Delete(strFolder, True)
    End Sub

    Private Function Scalar(ByVal strSql As String) As Object
        Return New SqlCommand(strSql, XBRL.TPXBRL.cnTpXBRL).ExecuteScalar()
    End Function

    Private Sub Execute(ByVal strSql As String)
        Dim cmd As New SqlCommand(strSql, XBRL.TPXBRL.cnTpXBRL)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Runs one of the form's own event handlers (a button's click), answering each message box it
    ''' shows with Yes (or OK).
    ''' </summary>
    Private Shared Sub Handle(ByVal frmForm As Form, ByVal strHandler As String)
        Dim tmrAnswer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler tmrAnswer.Tick, Sub()
                                       For i As Integer = Application.OpenForms.Count - 1 To 0 Step -1
                                           If Application.OpenForms(i).Modal Then Application.OpenForms(i).DialogResult = DialogResult.Yes
                                       Next
                                   End Sub
        tmrAnswer.Start()
        Try
            frmForm.GetType().GetMethod(strHandler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(frmForm, New Object() {Nothing, EventArgs.Empty})
        Finally
            tmrAnswer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Opens a form as its menu item does. Its main form is not shown (an MDI child of a hidden
    ''' parent gets no window under Mono), so the form's Load handler is run, as its other handlers are.
    ''' </summary>
    Private Shared Sub Opened(ByVal frmShow As Form)
        Handle(frmShow, frmShow.Name & "_Load")
    End Sub

    ''' <summary>
    ''' Raises a grid event as a click on the grid does (a "Details" button, say).
    ''' </summary>
    Private Shared Sub Raise(ByVal Spread As FpSpread, ByVal strEvent As String, ByVal e As EventArgs)
        Dim dlgEvent As [Delegate] = CType(GetType(FpSpread).GetField(strEvent & "Event", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Spread), [Delegate])
        dlgEvent.DynamicInvoke(Spread, e)
    End Sub

    <Fact>
    Public Sub BalanceSheetSavedThenReopenedKeepsItsValues()
        Dim frmFirst As New XBRL.frmBalanceSheet
        Opened(frmFirst)
        ' Row 0 is the abstract heading, row 3 share capital, row 4 reserves, row 6 their total.
        Assert.Equal("BalanceSheetAbstract", frmFirst.sprBalanceSheet_Sheet1.Cells(0, 0).Tag.Trim)
        frmFirst.sprBalanceSheet_Sheet1.Cells(3, 1).Text = "1000"
        frmFirst.sprBalanceSheet_Sheet1.Cells(4, 1).Text = "250"
        frmFirst.sprBalanceSheet_Sheet1.Cells(3, 2).Text = "900"
        Handle(frmFirst, "btnSave_Click")
        Assert.True(XBRL.TPXBRL.blnSaved)
        frmFirst.Close()

        Dim frmAgain As New XBRL.frmBalanceSheet

        Opened(frmAgain)
        Assert.True(XBRL.TPXBRL.blnLoadFromSave)
        Assert.Equal(1000, Val(frmAgain.sprBalanceSheet_Sheet1.Cells(3, 1).Text))
        Assert.Equal(250, Val(frmAgain.sprBalanceSheet_Sheet1.Cells(4, 1).Text))
        Assert.Equal(900, Val(frmAgain.sprBalanceSheet_Sheet1.Cells(3, 2).Text))
        Assert.Equal(1250, Val(frmAgain.sprBalanceSheet_Sheet1.Cells(6, 1).Text))
        frmAgain.Close()
    End Sub

    <Fact>
    Public Sub BalanceSheetFillsFromTheNoteSchedules()
        ' A vertical note (other long-term liabilities), a detail table with a key column
        ' (long-term borrowings) and the classes of shares, whose closing share capital of every
        ' class adds up; previous-year rows go to column 2.
        Execute("Insert Into [NotesSubclassificationFY12] (CompanyID, FY, ReportType, ElementName, CYAmount, PYAmount) Values (11, '2013-2014', 0, 'OtherLongTermLiabilities', '300', '200')")
        Execute("Insert Into [NotesBorrowingFY12 - NotesDetailsOfBorrowingFY12] (CompanyID, FY, ReportType, YearDetail, ClassificationBasedOnTimePeriodAxis, Borrowings) Values (11, '2013-2014', 0, '2013-2014', 'LongTermMember', '700')")
        Execute("Insert Into [NotesBorrowingFY12 - NotesDetailsOfBorrowingFY12] (CompanyID, FY, ReportType, YearDetail, ClassificationBasedOnTimePeriodAxis, Borrowings) Values (11, '2013-2014', 0, '2013-2014', 'LongTermMember', '50')")
        Execute("Insert Into [NotesBorrowingFY12 - NotesDetailsOfBorrowingFY12] (CompanyID, FY, ReportType, YearDetail, ClassificationBasedOnTimePeriodAxis, Borrowings) Values (11, '2013-2014', 0, '2013-2014', 'ShortTermMember', '80')")
        Execute("Insert Into [DetailsOfClassesOfShareCapitalFY12] (CompanyID, FY, ReportType, YearDetail, ElementName, EquityShares1Member, PreferenceShares1Member) Values (11, '2013-2014', 0, '2013-2014', 'ShareCapital-Closing', '5000', '1000')")
        Execute("Insert Into [DetailsOfClassesOfShareCapitalFY12] (CompanyID, FY, ReportType, YearDetail, ElementName, EquityShares1Member, PreferenceShares1Member) Values (11, '2013-2014', 0, '2012-2013', 'ShareCapital-Closing', '4000', '')")
        Try
            Dim frmBS As New XBRL.frmBalanceSheet
            Opened(frmBS)
            Handle(frmBS, "btnFillFromSchedules_Click")
            Assert.Equal("Filled From Schedules", frmBS.lblFillFrom.Text)
            Assert.Equal(300, Val(frmBS.sprBalanceSheet_Sheet1.Cells(14, 1).Text))
            Assert.Equal(200, Val(frmBS.sprBalanceSheet_Sheet1.Cells(14, 2).Text))
            Assert.Equal(750, Val(frmBS.sprBalanceSheet_Sheet1.Cells(11, 1).Text))
            Assert.Equal(80, Val(frmBS.sprBalanceSheet_Sheet1.Cells(18, 1).Text))
            Assert.Equal(6000, Val(frmBS.sprBalanceSheet_Sheet1.Cells(3, 1).Text))
            Assert.Equal(4000, Val(frmBS.sprBalanceSheet_Sheet1.Cells(3, 2).Text))
            frmBS.Close()
        Finally
            Execute("Delete From [NotesSubclassificationFY12] Where CompanyID = 11")
            Execute("Delete From [NotesBorrowingFY12 - NotesDetailsOfBorrowingFY12] Where CompanyID = 11")
            Execute("Delete From [DetailsOfClassesOfShareCapitalFY12] Where CompanyID = 11")
        End Try
    End Sub

    <Fact>
    Public Sub ListGridOfBorrowingsComesBackForItsYear()
        Dim frmBorrowing As New XBRL.frmNotesBorrowing
        Opened(frmBorrowing)
        ' Row 2 is "Classification of borrowings"; column 1 opens its current year.
        Raise(frmBorrowing.sprNotes, "ButtonClicked", New EditorNotifyEventArgs(2, 1))
        With frmBorrowing.sprBorrowings_Sheet1
            .Cells(0, 0).Text = "LongTermMember"
            .Cells(0, 1).Text = "TermLoansFromBanksMember"
            .Cells(0, 2).Text = "SecuredBorrowingsMember"
            .Cells(0, 3).Text = "700"
            .Cells(0, 4).Text = "Hypothecation of stock"
        End With
        Handle(frmBorrowing, "btnSaveBorrowings_Click")
        Assert.Equal(1, CInt(Scalar("Select Count(*) From [NotesBorrowingFY12 - NotesDetailsOfBorrowingFY12] Where CompanyID = 11 And YearDetail = '2013-2014'")))

        ' The previous year has nothing saved; the current year comes back.
        Raise(frmBorrowing.sprNotes, "ButtonClicked", New EditorNotifyEventArgs(2, 2))
        Assert.Equal("", frmBorrowing.sprBorrowings_Sheet1.Cells(0, 3).Text)
        Raise(frmBorrowing.sprNotes, "ButtonClicked", New EditorNotifyEventArgs(2, 1))
        Assert.Equal("TermLoansFromBanksMember", frmBorrowing.sprBorrowings_Sheet1.Cells(0, 1).Text)
        Assert.Equal(700, Val(frmBorrowing.sprBorrowings_Sheet1.Cells(0, 3).Text))
        Assert.Equal("Hypothecation of stock", frmBorrowing.sprBorrowings_Sheet1.Cells(0, 4).Text)
        frmBorrowing.Close()
    End Sub

    <Fact>
    Public Sub ProvisionRowsComeBackInTheirOrderWithTheTotal()
        Dim frmSub As New XBRL.frmNotesSubclassification
        Opened(frmSub)
        ' Row 2 is "Disclosure of breakup of provisions"; one saved row per provision element.
        Raise(frmSub.sprNotes, "ButtonClicked", New EditorNotifyEventArgs(2, 1))
        frmSub.sprProvisions_Sheet1.Cells(0, 1).Text = "40"
        frmSub.sprProvisions_Sheet1.Cells(5, 2).Text = "60"
        Handle(frmSub, "btnSaveDetails_Click")
        Assert.Equal(13, CInt(Scalar("Select Count(*) From [NotesSubclassificationFY12-DetailsBreakUpOfProvisionFY12] Where CompanyID = 11 And YearDetail = '2013-2014'")))
        ' The total row is saved for the generator, which writes a class only when it has one.
        Assert.Equal(40, Val(Scalar("Select LongTermMember From [NotesSubclassificationFY12-DetailsBreakUpOfProvisionFY12] Where CompanyID = 11 And ElementName = 'Provisions'")))

        Raise(frmSub.sprNotes, "ButtonClicked", New EditorNotifyEventArgs(2, 2))
        Assert.Equal("", frmSub.sprProvisions_Sheet1.Cells(0, 1).Text)
        Raise(frmSub.sprNotes, "ButtonClicked", New EditorNotifyEventArgs(2, 1))
        Assert.Equal("ProvisionGratuity", frmSub.sprProvisions_Sheet1.Cells(0, 0).Text)
        Assert.Equal(40, Val(frmSub.sprProvisions_Sheet1.Cells(0, 1).Text))
        Assert.Equal(60, Val(frmSub.sprProvisions_Sheet1.Cells(5, 2).Text))
        Assert.Equal(60, Val(frmSub.sprProvisions_Sheet1.Cells(12, 2).Text))
        frmSub.Close()
    End Sub

    <Fact>
    Public Sub PartnershipFirmComesBackForItsInvestmentRow()
        Dim frmInvestment As New XBRL.frmNotesNonCurrentInvestment
        Opened(frmInvestment)
        Raise(frmInvestment.sprNotes, "ButtonClicked", New EditorNotifyEventArgs(2, 1))
        frmInvestment.sprDetails_Sheet1.Cells(0, 2).Text = "A Ltd"
        frmInvestment.sprDetails_Sheet1.Cells(1, 2).Text = "B and Co"
        Handle(frmInvestment, "btnSaveDetails_Click")

        ' The button of details row 1 opens that row's partnership firm, saved with RelatedID 1.
        Raise(frmInvestment.sprDetails, "ButtonClicked", New EditorNotifyEventArgs(1, 5))
        frmInvestment.sprPartnership_Sheet1.Cells(0, 0).Text = "R Sharma, S Iyer"
        frmInvestment.sprPartnership_Sheet1.Cells(0, 1).Text = "800"
        Handle(frmInvestment, "btnSavePartnership_Click")
        Assert.Equal(1, CInt(Scalar("Select RelatedID From [NotesDetailsNonCurrentInvestmentInPartnershipFY12] Where CompanyID = 11 And YearDetail = '2013-2014'")))

        Raise(frmInvestment.sprDetails, "ButtonClicked", New EditorNotifyEventArgs(0, 5))
        Assert.Equal("", frmInvestment.sprPartnership_Sheet1.Cells(0, 0).Text)
        Raise(frmInvestment.sprDetails, "ButtonClicked", New EditorNotifyEventArgs(1, 5))
        Assert.Equal("R Sharma, S Iyer", frmInvestment.sprPartnership_Sheet1.Cells(0, 0).Text)
        Assert.Equal(800, Val(frmInvestment.sprPartnership_Sheet1.Cells(0, 1).Text))
        frmInvestment.Close()
    End Sub

End Class
