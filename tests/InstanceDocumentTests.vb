Imports System.Data.SqlClient
Imports System.Xml

''' <summary>
''' The balance sheet and P&amp;L instance documents through frmGenerateInstanceDocument's own
''' buttons, against the SQL Server stand-in with a database made by XBRLDatabseUpdate, for a company
''' whose details stand in frmCompanyIndex as its Select sets them.
''' </summary>
Public Class InstanceDocumentTests
    Implements IClassFixture(Of SqlServerFixture)

    Private Shared fixturePatched As SqlServerFixture
    ''' <summary>
    ''' Each xUnit test runs on a new instance of this class, so every test gets its own output
    ''' folder under the temp path. The Click helper redirects the save dialog's file name into it,
    ''' so documents from different tests never overwrite each other.
    ''' </summary>
    Private ReadOnly strFolder As String = Path.Combine(Path.GetTempPath(), "InstanceDocumentTests-" & Guid.NewGuid.ToString("N"))

    ''' <summary>
    ''' Runs before every test and resets the shared state in XBRL.TPXBRL and frmCompanyIndex. A
    ''' test that changes the company, year or dates therefore does not carry those values into the
    ''' next test.
    ''' </summary>
    Public Sub New(ByVal fixture As SqlServerFixture)
        ' fixturePatched is compared by reference. The update program runs once per fixture
        ' object, and later tests reuse the database it made.
        If fixturePatched IsNot fixture Then
            CreateDatabase(fixture)
            fixturePatched = fixture
        End If
        ' A fresh connection is opened for each test on the same database. The forms and the
        ' Execute helper both use it through XBRL.TPXBRL.cnTpXBRL.
        XBRL.TPXBRL.strRegConnectionString = fixture.ConnectionString("InstanceDocument")
        XBRL.TPXBRL.cnTpXBRL = New SqlConnection(XBRL.TPXBRL.strRegConnectionString)
        XBRL.TPXBRL.cnTpXBRL.Open()
        ' as frmMainForm's start sets it: dates typed dd/MM/yyyy
        Dim ciDates As New Globalization.CultureInfo(Globalization.CultureInfo.CurrentCulture.Name)
        ciDates.DateTimeFormat.ShortDatePattern = "dd/MM/yyyy"
        Threading.Thread.CurrentThread.CurrentCulture = ciDates
        ' The demo licence lets the balance sheet be generated but is expected to refuse the P&L
        ' document (see ProfitAndLossIsRefusedUnderTheDemoLicence).
        XBRL.TPXBRL.LicenseType = XBRL.License_Type.DEMO_ACTIVE
        XBRL.TPXBRL.intRed = 207
        XBRL.TPXBRL.intGreen = 239
        XBRL.TPXBRL.intBlue = 252
        ' as frmCompanyIndex's Select leaves them for company 21, year 2013-2014, standalone
        XBRL.TPXBRL.intCompanyID = 21
        XBRL.TPXBRL.strFY = "2013-2014"
        XBRL.TPXBRL.strPreviousYear = "2012-2013"
        XBRL.TPXBRL.intNatureOfReport = 0
        ' With rounding in thousands, amounts stored in the tables are expected in the document
        ' multiplied by 1000. For example, a stored 1000 becomes 1000000.
        XBRL.TPXBRL.strCompanyLevelsOfRounding = "Thousands"
        ' These are the default instance's controls, shared by every test.
        ' frmGenerateInstanceDocument is expected to read the company's name, identifier and
        ' period dates from them.
        With XBRL.My.MyProject.Forms.frmCompanyIndex
            .txtCompanyName.Text = "Acme Ltd"
            .txtCorporateID.Text = "U12345MH2000PLC123456"
            ' Typed day first to match the pattern set above. For example, the current year's end
            ' gives the instant 2014-03-31 checked in BalanceSheetDocumentHoldsTheSavedFacts.
            .mskStartDate.Text = "01/04/2013"
            .mskEndDate.Text = "31/03/2014"
            .mskStartDatePY.Text = "01/04/2012"
            .mskEndDatePY.Text = "31/03/2013"
            .cboLevelOfRounding.Text = "Thousands"
        End With
        ' Must exist before any Click, because the save dialog's answer points into this folder.
        Directory.CreateDirectory(strFolder)
    End Sub

    ''' <summary>
    ''' Runs XBRLDatabseUpdate from a folder of its own against database InstanceDocument.
    ''' </summary>
    Private Shared Sub CreateDatabase(ByVal fixture As SqlServerFixture)
        ' The update program and its Database folder are copied into a new temp folder. Its
        ' settings file and any files it writes then stay out of the test's build folder.
        Dim strHere As String = AppDomain.CurrentDomain.BaseDirectory
        Dim strUpdate As String = Path.Combine(Path.GetTempPath(), "InstanceDocumentTests-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Path.Combine(strUpdate, "Database"))
        File.Copy(Path.Combine(strHere, "XBRLDatabseUpdate.exe"), Path.Combine(strUpdate, "XBRLDatabseUpdate.exe"))
        For Each strFile As String In Directory.GetFiles(Path.Combine(strHere, "Database"))
            File.Copy(strFile, Path.Combine(strUpdate, "Database", Path.GetFileName(strFile)))
        Next
        ' DataSet.WriteXml writes one Table1 element per row with KeyName and KeyValue children.
        ' The single row gives the update program the connection string for database
        ' InstanceDocument.
        Dim dsSetting As New DataSet
        dsSetting.Tables.Add("Table1").Columns.AddRange(New DataColumn() {New DataColumn("KeyName"), New DataColumn("KeyValue")})
        dsSetting.Tables(0).Rows.Add("SQLConnectionString", fixture.ConnectionString("InstanceDocument"))
        dsSetting.WriteXml(Path.Combine(strUpdate, "ApplicationSetting12.xml"))
        ' Started through mono with the program's path in quotes, so a temp path with spaces stays
        ' one argument. UseShellExecute False starts the process directly rather than through the
        ' shell.
        Using prcProgram As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", """" & Path.Combine(strUpdate, "XBRLDatabseUpdate.exe") & """") With {.UseShellExecute = False})
            ' WaitForExit waits at most 120000 ms, two minutes. On timeout the process is killed
            ' and the fixture's log goes into the exception to show how far it got.
            If Not prcProgram.WaitForExit(120000) Then
                prcProgram.Kill()
                Throw New InvalidOperationException("XBRLDatabseUpdate.exe did not end. Stand-in log:" & vbCrLf & fixture.Log)
            End If
        End Using
        ' The copied folder is removed recursively once the program has ended.
        Directory.Delete(strUpdate, True)
    End Sub

    ''' <summary>
    ''' Runs a single statement on the shared connection to seed rows. Each test uses its own
    ''' company ID, so rows seeded by one test do not show up in another test's document.
    ''' </summary>
    Private Sub Execute(ByVal strSql As String)
        Dim cmd As New SqlCommand(strSql, XBRL.TPXBRL.cnTpXBRL)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Clicks one of the form's buttons (runs its handler), answering each dialog it opens with its
    ''' default button: the save dialog with the file name the form proposes, in strFolder.
    ''' Returns the titles of the dialogs answered.
    ''' </summary>
    Private Function Click(ByVal frmForm As Form, ByVal strHandler As String) As List(Of String)
        ' Collects the text of each dialog in the order the timer answers them, so a test can
        ' check the count and the last message.
        Dim lstDialogs As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread. While a modal dialog runs its own message
        ' loop inside the handler, these ticks still fire and can answer it.
        Dim tmrAnswer As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler tmrAnswer.Tick, Sub()
                                       For Each frmOpen As Form In Application.OpenForms
                                           ' Only a visible modal form other than the generating
                                           ' form is answered, and only the first one found on
                                           ' each tick.
                                           If frmOpen.Modal AndAlso frmOpen IsNot frmForm AndAlso frmOpen.Visible Then
                                               ' Message boxes whose type has a private msgbox_text
                                               ' field report their message. Any other dialog, such
                                               ' as the save dialog, reports its title.
                                               Dim fldText As Reflection.FieldInfo = frmOpen.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                                               lstDialogs.Add(If(fldText Is Nothing, frmOpen.Text, CStr(fldText.GetValue(frmOpen))))
                                               For Each ctlName As Control In frmOpen.Controls
                                                   ' A combo box whose text starts with the company
                                                   ' name is taken as the proposed file name. It is
                                                   ' made absolute in strFolder so Written can find the
                                                   ' file.
                                                   If TypeOf ctlName Is ComboBox AndAlso ctlName.Text.StartsWith("Acme Ltd") Then ctlName.Text = Path.Combine(strFolder, ctlName.Text)
                                               Next
                                               ' Pressing the dialog's AcceptButton answers it with
                                               ' its default choice, as Enter would.
                                               CType(frmOpen.AcceptButton, Button).PerformClick()
                                               ' Answering closes the dialog while OpenForms is
                                               ' being enumerated, so the loop stops here. A later
                                               ' tick answers any dialog that follows.
                                               Exit For
                                           End If
                                       Next
                                   End Sub
        tmrAnswer.Start()
        Try
            ' Calls the form's private click handler by reflection, with no sender and empty event
            ' arguments.
            frmForm.GetType().GetMethod(strHandler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(frmForm, New Object() {Nothing, EventArgs.Empty})
        Finally
            ' Disposed in Finally so the timer stops even when the handler throws. Otherwise it
            ' could keep answering dialogs of later tests.
            tmrAnswer.Dispose()
        End Try
        Return lstDialogs
    End Function

    ''' <summary>
    ''' The document a button wrote into strFolder, and the prefixes of its elements.
    ''' </summary>
    Private Function Written(ByVal strFile As String, ByRef nsmPrefixes As XmlNamespaceManager) As XmlDocument
        ' Loads the file from this test's folder by the name the form proposed.
        Dim xmlDocument As New XmlDocument
        xmlDocument.Load(Path.Combine(strFolder, strFile))
        ' XPath needs each prefix bound to a namespace. Nodes match by namespace URI, so the
        ' prefixes used in queries need not match those in the file.
        nsmPrefixes = New XmlNamespaceManager(xmlDocument.NameTable)
        nsmPrefixes.AddNamespace("xbrli", "http://www.xbrl.org/2003/instance")
        nsmPrefixes.AddNamespace("xbrldi", "http://xbrl.org/2006/xbrldi")
        nsmPrefixes.AddNamespace("in-gaap", "http://www.icai.org/xbrl/taxonomy/2012-03-31/in-gaap")
        nsmPrefixes.AddNamespace("in-ca", "http://www.icai.org/xbrl/taxonomy/2012-03-31/in-ca")
        Return xmlDocument
    End Function

    <Fact>
    Public Sub BalanceSheetDocumentHoldsTheSavedFacts()
        Execute("Insert Into [Applicability Of Schedule] (CompanyID, FY, ReportType, ID, ScheduleName, Applicability) Values (21, '2013-2014', 0, 1, 'EarningsPerShare', 'Profit and Loss')")
        ' Stored in thousands as 1000 and 900. The test expects 1000000 at the current-year
        ' instant I2014 and 900000 at the previous-year instant I2013.
        Execute("Insert Into [BalanceSheetFY12] (CompanyID, FY, ReportType, ID, ElementName, CYAmount, PYAmount) Values (21, '2013-2014', 0, 1, 'ShareCapital', '1000', '900')")
        ' 200.5 thousand must come out as exactly 200500, checking that fractional amounts are
        ' scaled without rounding.
        Execute("Insert Into [NotesSubclassificationFY12] (CompanyID, FY, ReportType, ID, ElementName, CYAmount, PYAmount) Values (21, '2013-2014', 0, 1, 'OtherLongTermLiabilities', '300', '200.5')")
        Dim frmGenerate As New XBRL.frmGenerateInstanceDocument
        frmGenerate.Show()
        Dim lstDialogs As List(Of String) = Click(frmGenerate, "btnGenerateBalanceSheet_Click")
        frmGenerate.Close()
        ' The save dialog is answered first. The success message is the last dialog, so an error
        ' shown between them would not change this check.
        Assert.Equal("XBRL Instance Document for Balance Sheet Created Successfully", lstDialogs.Last)

        Dim nsmPrefixes As XmlNamespaceManager = Nothing
        Dim xmlDocument As XmlDocument = Written("Acme Ltd-BS.xml", nsmPrefixes)
        ' amounts typed in thousands, written in rupees
        Assert.Equal("1000000", xmlDocument.SelectSingleNode("//in-gaap:ShareCapital[@contextRef='I2014']", nsmPrefixes).InnerText)
        Assert.Equal("900000", xmlDocument.SelectSingleNode("//in-gaap:ShareCapital[@contextRef='I2013']", nsmPrefixes).InnerText)
        Assert.Equal("300000", xmlDocument.SelectSingleNode("//in-gaap:OtherLongTermLiabilities[@contextRef='I2014']", nsmPrefixes).InnerText)
        Assert.Equal("200500", xmlDocument.SelectSingleNode("//in-gaap:OtherLongTermLiabilities[@contextRef='I2013']", nsmPrefixes).InnerText)
        ' Each fact points to the unit with id INR, whose measure is the ISO 4217 code.
        Assert.Equal("INR", xmlDocument.SelectSingleNode("//in-gaap:ShareCapital", nsmPrefixes).Attributes("unitRef").Value)
        Assert.Equal("iso4217:INR", xmlDocument.SelectSingleNode("//xbrli:unit[@id='INR']/xbrli:measure", nsmPrefixes).InnerText)
        ' The instant contexts are expected at the two end dates typed into frmCompanyIndex,
        ' written as yyyy-MM-dd.
        Assert.Equal("2014-03-31", xmlDocument.SelectSingleNode("//xbrli:context[@id='I2014']/xbrli:period/xbrli:instant", nsmPrefixes).InnerText)
        Assert.Equal("2013-03-31", xmlDocument.SelectSingleNode("//xbrli:context[@id='I2013']/xbrli:period/xbrli:instant", nsmPrefixes).InnerText)
        ' Every context's entity identifier must be the corporate ID from frmCompanyIndex.
        For Each xmlIdentifier As XmlNode In xmlDocument.SelectNodes("//xbrli:identifier", nsmPrefixes)
            Assert.Equal("U12345MH2000PLC123456", xmlIdentifier.InnerText)
        Next
        Assert.Equal("Acme Ltd", xmlDocument.SelectSingleNode("//in-ca:NameOfCompany[@contextRef='D2014']", nsmPrefixes).InnerText)
        ' the tagging of the facts is kept for the company
        Assert.Equal(2, CInt(New SqlCommand("Select Count(*) From ElementTagging Where CompanyID = 21 And ElementName = 'ShareCapital'", XBRL.TPXBRL.cnTpXBRL).ExecuteScalar()))
    End Sub

    <Fact>
    Public Sub ProvisionBreakUpWithAnEmptyTotalKeepsTheDocumentWhole()
        ' A provision break-up saved with its long-term column only: the total's short-term cell
        ' is null.
        XBRL.TPXBRL.intCompanyID = 264
        Execute("Insert Into [Applicability Of Schedule] (CompanyID, FY, ReportType, ID, ScheduleName, Applicability) Values (264, '2013-2014', 0, 1, 'EarningsPerShare', 'Profit and Loss')")
        ' Both rows leave ShortTermMember null, including the Provisions total row.
        Execute("Insert Into [NotesSubclassificationFY12-DetailsBreakUpOfProvisionFY12] (CompanyID, FY, ReportType, YearDetail, ElementName, LongTermMember, ShortTermMember) Values (264, '2013-2014', 0, '2013-2014', 'ProvisionGratuity', '100', NULL)")
        Execute("Insert Into [NotesSubclassificationFY12-DetailsBreakUpOfProvisionFY12] (CompanyID, FY, ReportType, YearDetail, ElementName, LongTermMember, ShortTermMember) Values (264, '2013-2014', 0, '2013-2014', 'Provisions', '100', NULL)")
        Dim frmGenerate As New XBRL.frmGenerateInstanceDocument
        frmGenerate.Show()
        Dim lstDialogs As List(Of String) = Click(frmGenerate, "btnGenerateBalanceSheet_Click")
        frmGenerate.Close()
        Assert.Equal("XBRL Instance Document for Balance Sheet Created Successfully", lstDialogs.Last)

        Dim nsmPrefixes As XmlNamespaceManager = Nothing
        Dim xmlDocument As XmlDocument = Written("Acme Ltd-BS.xml", nsmPrefixes)
        ' the long-term facts and those written after the break-up stay in the document's root
        Assert.Equal("100000", xmlDocument.SelectSingleNode("/xbrli:xbrl/in-gaap:ProvisionGratuity[@contextRef='I2014-LongTermMember']", nsmPrefixes).InnerText)
        Assert.Equal("Acme Ltd", xmlDocument.SelectSingleNode("/xbrli:xbrl/in-ca:NameOfCompany[@contextRef='D2014']", nsmPrefixes).InnerText)
    End Sub

    <Fact>
    Public Sub DetailTablesAreWrittenWithTheirMembers()
        ' The auditor's report grid saves one row per remark column with its member; the
        ' pre-producing properties grid its gross and depletion columns, whose difference is the
        ' carrying amount.
        XBRL.TPXBRL.intCompanyID = 23
        Execute("Insert Into [Applicability Of Schedule] (CompanyID, FY, ReportType, ID, ScheduleName, Applicability) Values (23, '2013-2014', 0, 1, 'EarningsPerShare', 'Profit and Loss')")
        ' One row per remark column, keyed by its member. The fact is expected to carry a context
        ' holding that member.
        Execute("Insert Into [DetailsAuditorOpinionFY12] (CompanyID, FY, ReportType, YearDetail, MemberName, DisclosureInAuditorsReportRelatingToFixedAssets) Values (23, '2013-2014', 0, '2013-2014', 'AuditorsFavourableRemarkMember', 'Records kept')")
        ' Gross opening 500 and closing 600, depletion opening 120 and closing 150, net closing
        ' 450.
        Execute("Insert Into [NotesSubclassificationFY12-DisclosurePreproducingPropertiesFY12] (CompanyID, FY, ReportType, YearDetail, MemberName, [GrossPreproducingProperties-Opening], [GrossPreproducingProperties-Closing], [DepletionPreproducingProperties-Opening], [DepletionPreproducingProperties-Closing], [NetCarrying-Closing]) " &
                "Values (23, '2013-2014', 0, '2013-2014', 'CompanyTotalOfPreproducingPropertiesMember', '500', '600', '120', '150', '450')")
        Dim frmGenerate As New XBRL.frmGenerateInstanceDocument
        frmGenerate.Show()
        Dim lstDialogs As List(Of String) = Click(frmGenerate, "btnGenerateBalanceSheet_Click")
        frmGenerate.Close()
        ' the save dialog and the closing message, no error message between them
        Assert.Equal(2, lstDialogs.Count)

        Dim nsmPrefixes As XmlNamespaceManager = Nothing
        Dim xmlDocument As XmlDocument = Written("Acme Ltd-BS.xml", nsmPrefixes)
        Dim xmlFact As XmlNode = xmlDocument.SelectSingleNode("//in-ca:DisclosureInAuditorsReportRelatingToFixedAssets", nsmPrefixes)
        Assert.Equal("Records kept", xmlFact.InnerText)
        ' The fact's contextRef leads to its context. Inside it, the explicit member must name the
        ' remark member with the in-ca prefix.
        Assert.Equal("in-ca:AuditorsFavourableRemarkMember", xmlDocument.SelectSingleNode("//xbrli:context[@id='" & xmlFact.Attributes("contextRef").Value & "']//xbrldi:explicitMember", nsmPrefixes).InnerText)
        ' Opening gross 500 less opening depletion 120 is 380, written in rupees as 380000 at the
        ' previous-year instant I2013.
        Assert.Equal("380000", xmlDocument.SelectSingleNode("//in-gaap:PreproducingProperties[@contextRef='I2013']", nsmPrefixes).InnerText)
        ' Closing gross 600 less closing depletion 150 is 450, which matches the stored net 450
        ' and is written as 450000.
        Assert.Equal("450000", xmlDocument.SelectSingleNode("//in-gaap:PreproducingProperties[@contextRef='I2014']", nsmPrefixes).InnerText)
    End Sub

    <Fact>
    Public Sub ShareClassesAreWrittenPastEmptyCells()
        ' The share capital grid saves one row per element with a column per class; the classes
        ' not in use and the cells left blank stay null.
        XBRL.TPXBRL.intCompanyID = 263
        Execute("Insert Into [Applicability Of Schedule] (CompanyID, FY, ReportType, ID, ScheduleName, Applicability) Values (263, '2013-2014', 0, 1, 'ShareCapital', 'Balance sheet')")
        ' The TypeOfShare row holds each class's label rather than an amount.
        Execute("Insert Into [DetailsOfClassesOfShareCapitalFY12] (CompanyID, FY, ReportType, YearDetail, ElementName, EquityShares1Member, PreferenceShares1Member) Values (263, '2013-2014', 0, '2013-2014', 'TypeOfShare *', 'Equity shares', 'Preference shares')")
        Execute("Insert Into [DetailsOfClassesOfShareCapitalFY12] (CompanyID, FY, ReportType, YearDetail, ElementName, EquityShares1Member, PreferenceShares1Member) Values (263, '2013-2014', 0, '2013-2014', 'NumberOfSharesAuthorised', '1000', '500')")
        ' The equity cell is null, so only the preference class has a public-offering fact.
        Execute("Insert Into [DetailsOfClassesOfShareCapitalFY12] (CompanyID, FY, ReportType, YearDetail, ElementName, EquityShares1Member, PreferenceShares1Member) Values (263, '2013-2014', 0, '2013-2014', 'NumberOfSharesIssuedInPublicOffering', NULL, '200')")
        Dim frmGenerate As New XBRL.frmGenerateInstanceDocument
        frmGenerate.Show()
        Dim lstDialogs As List(Of String) = Click(frmGenerate, "btnGenerateBalanceSheet_Click")
        frmGenerate.Close()
        ' the save dialog and the closing message, no error message between them
        Assert.Equal(2, lstDialogs.Count)

        Dim nsmPrefixes As XmlNamespaceManager = Nothing
        Dim xmlDocument As XmlDocument = Written("Acme Ltd-BS.xml", nsmPrefixes)
        ' Share counts are not scaled by the rounding, so 1000 stays 1000. The member is appended
        ' to the instant context's id.
        Assert.Equal("1000", xmlDocument.SelectSingleNode("//in-gaap:NumberOfSharesAuthorised[@contextRef='I2014-EquityShares1Member']", nsmPrefixes).InnerText)
        Assert.Equal("500", xmlDocument.SelectSingleNode("//in-gaap:NumberOfSharesAuthorised[@contextRef='I2014-PreferenceShares1Member']", nsmPrefixes).InnerText)
        ' Shares issued in a public offering use the duration context D2014, with the member
        ' suffix.
        Assert.Equal("200", xmlDocument.SelectSingleNode("//in-gaap:NumberOfSharesIssuedInPublicOffering[@contextRef='D2014-PreferenceShares1Member']", nsmPrefixes).InnerText)
    End Sub

    <Fact>
    Public Sub LaterYearCarryingAmountsAndComparativesAreWritten()
        ' A filing for 2014-2015. The depletion charge of the pre-producing properties lowers their
        ' carrying amount; the tangible and intangible assets, all bought in the current year, get
        ' their previous-year totals written as comparatives.
        XBRL.TPXBRL.intCompanyID = 262
        XBRL.TPXBRL.strFY = "2014-2015"
        XBRL.TPXBRL.strPreviousYear = "2013-2014"
        With XBRL.My.MyProject.Forms.frmCompanyIndex
            .mskStartDate.Text = "01/04/2014"
            .mskEndDate.Text = "31/03/2015"
            .mskStartDatePY.Text = "01/04/2013"
            .mskEndDatePY.Text = "31/03/2014"
        End With
        Execute("Insert Into [Applicability Of Schedule] (CompanyID, FY, ReportType, ID, ScheduleName, Applicability) Values (262, '2014-2015', 0, 1, 'EarningsPerShare', 'Profit and Loss')")
        ' Gross 500 less closing depletion 150 gives the net 350. The period's depletion charge is
        ' 30.
        Execute("Insert Into [NotesSubclassificationFY12-DisclosurePreproducingPropertiesFY12] (CompanyID, FY, ReportType, YearDetail, MemberName, [GrossPreproducingProperties-Opening], [GrossPreproducingProperties-Closing], [DepletionPreproducingProperties-Opening], [DepletionDepreciationOrDepletionPreproducingProperties], [DepletionPreproducingProperties-Closing], [NetCarrying-Closing]) " &
                "Values (262, '2014-2015', 0, '2014-2015', 'CompanyTotalOfPreproducingPropertiesMember', '500', '500', '120', '30', '150', '350')")
        ' The tangible opening gross is 0 and all 100 are additions of the current year.
        Execute("Insert Into [Notes - Tangible assets - DisclosureOfTangibleAssetsFY12] (CompanyID, FY, ReportType, YearDetail, ClassesOfTangibleAssetsAxis, SubClassesOfTangibleAssetsAxis, MemberName, [GrossTangibleAssets-Opening], GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets, [GrossTangibleAssets-Closing], DeprDepreciationTangibleAssets, [DeprTangibleAssets-Closing], [NetCarrying-Closing]) " &
                "Values (262, '2014-2015', 0, '2014-2015', 'BuildingsMember', 'OwnedAssetsMember', 'BuildingsMember', '0', '100', '100', '10', '10', '90')")
        Execute("Insert Into [Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12] (CompanyID, FY, ReportType, YearDetail, SubMember, MemberName, CompanyTotalIntangibleAssetsMember, [GrossIntangibleAssets-Opening], GrossAdditionsOtherThanThroughBusinessCombinationsIntangibleAssets, [GrossIntangibleAssets-Closing], AmortAmortizationIntangibleAssets, [AmortIntangibleAssets-Closing], [NetCarrying-Closing]) " &
                "Values (262, '2014-2015', 0, '2014-2015', 'GoodwillMember', 'InternallyGeneratedIntangibleAssetsMember', 'GoodwillMember', '0', '80', '80', '8', '8', '72')")
        Dim frmGenerate As New XBRL.frmGenerateInstanceDocument
        frmGenerate.Show()
        Dim lstDialogs As List(Of String) = Click(frmGenerate, "btnGenerateBalanceSheet_Click")
        frmGenerate.Close()
        Assert.Equal(2, lstDialogs.Count)

        Dim nsmPrefixes As XmlNamespaceManager = Nothing
        Dim xmlDocument As XmlDocument = Written("Acme Ltd-BS.xml", nsmPrefixes)
        ' The depletion charge of 30 thousand is expected as a negative fact, -30000, for the
        ' current-year duration D2015.
        Assert.Equal("-30000", xmlDocument.SelectSingleNode("//in-gaap:DepreciationOrDepletionPreproducingProperties[@contextRef='D2015']", nsmPrefixes).InnerText)
        ' A depreciation of 10 thousand gives -10000.
        Assert.Equal("-10000", xmlDocument.SelectSingleNode("//in-gaap:DepreciationTangibleAssets[@contextRef='D2015']", nsmPrefixes).InnerText)
        Assert.Equal("0", xmlDocument.SelectSingleNode("//in-gaap:DepreciationTangibleAssets[@contextRef='D2014']", nsmPrefixes).InnerText)
        Assert.Equal("0", xmlDocument.SelectSingleNode("//in-gaap:AmortizationIntangibleAssets[@contextRef='D2014']", nsmPrefixes).InnerText)
    End Sub

    <Fact>
    Public Sub ProfitAndLossIsRefusedUnderTheDemoLicence()
        ' Company 22 has one tagging row, so the count at the end shows whether the refused click
        ' removed anything.
        XBRL.TPXBRL.intCompanyID = 22
        Execute("Insert Into ElementTagging (CompanyID, ElementName, TAGName, ContextRefence) Values (22, 'Revenue', 'TAG1', 'D2014')")
        Dim frmGenerate As New XBRL.frmGenerateInstanceDocument
        frmGenerate.Show()
        Dim lstDialogs As List(Of String) = Click(frmGenerate, "btnGeneratePLAccount_Click")
        frmGenerate.Close()
        ' Only the demo message appears. No save dialog is opened before the refusal.
        Assert.Single(lstDialogs)
        Assert.StartsWith("This is Demo Version. This Document will be created only in License Version.", lstDialogs(0))
        ' refused before anything is cleared or written
        Assert.False(File.Exists(Path.Combine(strFolder, "Acme Ltd-PL.xml")))
        ' The seeded tagging row is still the only one for the company.
        Assert.Equal(1, CInt(New SqlCommand("Select Count(*) From ElementTagging Where CompanyID = 22", XBRL.TPXBRL.cnTpXBRL).ExecuteScalar()))
    End Sub

    <Fact>
    Public Sub OtherComputersWithTheCompanyOpenAreListed()
        ' Two open-form rows are seeded for company 24: one for another computer and one for this
        ' machine.
        XBRL.TPXBRL.intCompanyID = 24
        Execute("Insert Into ManageXBRLForms (CompanyID, ComputerName, FormName, FormDescription) Values (24, 'ACCOUNTS-PC', 'frmBalanceSheet', 'Balance Sheet')")
        ' This row uses this machine's name, and the test expects it not to be listed. Row 1 of
        ' the grid stays empty.
        Execute("Insert Into ManageXBRLForms (CompanyID, ComputerName, FormName, FormDescription) Values (24, '" & Environment.MachineName & "', 'frmNotesBorrowing', 'Notes - Borrowings')")
        Dim frmGenerate As New XBRL.frmGenerateInstanceDocument
        frmGenerate.Show()
        ' The grid is checked right after Show, with no button clicked.
        Assert.True(frmGenerate.sprUserInfo.Visible)
        Assert.Equal("Balance Sheet", frmGenerate.sprUserInfo_Sheet1.Cells(0, 0).Text)
        Assert.Equal("ACCOUNTS-PC", frmGenerate.sprUserInfo_Sheet1.Cells(0, 1).Text)
        Assert.Equal("", frmGenerate.sprUserInfo_Sheet1.Cells(1, 1).Text)
        frmGenerate.Close()
    End Sub
End Class
