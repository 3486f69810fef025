Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Text
Imports Microsoft.Office.Interop
Imports System.IO
Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Builds the balance-sheet instance document. It checks that schedule applicability is set,
    ''' clears this company's tagging and context rows, and asks for a file name. It then writes
    ''' units, schedules, detail tables, signatories and company details in a fixed order, saves the
    ''' tagging and ends with footnotes.
    ''' </summary>
    Private Sub btnGenerateBalanceSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerateBalanceSheet.Click
        ' Any runtime error in this handler sends control to the handler at the end. A failed
        ' query, delete or write therefore stops the run, the file is closed, the error is logged
        ' and no completion message is shown.
        On Error GoTo ErrHandler
        ' Clears the status label before the checks. If the handler returns at the applicability
        ' check or at the save dialog, the label stays empty, because only the writing path sets
        ' it again.
        lblStatus.Text = ""
        Dim SaveFD As SaveFileDialog
        Dim Dshtml As DataSet
        Dim dt As DataTable
        ' intCtr1 counts only the temp-file cleanup. intCtr is a separate row counter, shared by
        ' the director and manager loops.
        Dim intCtr1 As Long
        Dim NoteSrNo1 As Long
        Dim intCtr As Long
        Dim cmdToExecute As SqlCommand
        ' Declared without a value. Each later use assigns it before reading it: it is cleared
        ' before every context call, or copied from the street text box when the office address is
        ' built.
        Dim address As String
        Dim FootNoteStr As String
        ' Holds the Applicability text of one schedule at a time. It is reassigned inside each
        ' lookup that finds a row and only compared inside that same block, so one schedule's
        ' value never decides another schedule's check.
        Dim Applicability As String
        ' XWriter stays Nothing until the save dialog returns a file name. The error handler tests
        ' for Nothing, so an error raised before that point is only logged and no file is touched.
        Dim XWriter As XmlTextWriter
        '================================================
        Dim daOthers As SqlDataAdapter
        Dim dsOthers As DataSet
        Dim dtOthers As DataTable
        '-----------------
        Dim daPR As SqlDataAdapter
        Dim dsPR As DataSet
        Dim dtPR As DataTable
        Dim PartnerResponsible As String
        '===========================================
        Dim DaDIR As SqlDataAdapter
        ' Holds the director signatory rows. The DataSet, table and adapter are created only when
        ' the report type is 0 and the director checkbox is ticked.
        Dim DSDIR As DataSet
        Dim DTDIR As DataTable
        '-----------------
        Dim DaCS As SqlDataAdapter
        ' Holds the company secretary signatory rows, loaded under the same report-type and
        ' checkbox conditions. Only the first row is ever read.
        Dim DSCS As DataSet
        Dim DTCS As DataTable
        '=============
        Dim DaMan As SqlDataAdapter
        ' Holds the manager signatory rows, loaded when the report type is 0 and the manager
        ' checkbox is ticked. Each row becomes its own context, as with directors.
        Dim DSMan As DataSet
        Dim DTMan As DataTable
        '
        For intCtr1 = 1 To lnDisclosure
            ' Clears disclosure HTML left in the temp folder by an earlier run, numbered 1 up to
            ' the old lnDisclosure. For example, a value of 3 removes up to nine files: CY1-3,
            ' PY1-3 and Temp1-3.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\temp\" & "TPDisclosureCY" & intCtr1.ToString & ".htm") = True Then
                ' The existence check before each delete matters. DeleteFile raises an error for a
                ' missing file, which would jump to ErrHandler and abandon the run before anything
                ' is written.
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\temp\" & "TPDisclosureCY" & intCtr1.ToString & ".htm")
            End If
            ' The PY-named file at the same index gets its own check. A run that left only some of
            ' the three files behind is still cleared without raising an error.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\temp\" & "TPDisclosurePY" & intCtr1.ToString & ".htm") = True Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\temp\" & "TPDisclosurePY" & intCtr1.ToString & ".htm")
            End If
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\temp\" & "TPDisclosureTemp" & intCtr1.ToString & ".htm") = True Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\temp\" & "TPDisclosureTemp" & intCtr1.ToString & ".htm")
            End If
        Next

        ' The dialog is created here but shown only after the applicability check and both delete
        ' statements have passed, so no file name is known until then.
        SaveFD = New SaveFileDialog()

        ' Dshtml holds only the applicability table in this handler. The DataTable created on the
        ' next line is replaced once dt is pointed at the filled table.
        Dshtml = New DataSet()
        dt = New DataTable()
        '------------------------------
        lnDisclosure = 1
        ' lnDisclosure was used by the temp-file loop above and is then set back to 1 for this
        ' run. NoteSrNo1 starts at -1, and this one variable is handed to every writer below.
        NoteSrNo1 = -1

        ' The connection is replaced only when it is Closed or Broken. Any other state keeps the
        ' existing connection object.
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            ' strRegConnectionString supplies the replacement connection. If Open fails, control
            ' goes to ErrHandler while XWriter is still Nothing, so the failure is logged and
            ' nothing is written or deleted.
            cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If
        '==================================
        StrSql = "Select * From [Applicability Of Schedule] Where CompanyID =" & intCompanyID.ToString _
                     & " And FY = @FY And ReportType = " & intNatureOfReport.ToString & " Order by ID"

        ' The adapter is given a connection that is already open, so Fill leaves it open
        ' afterwards. Every later query and delete in this handler runs on this same cnTpXBRL
        ' connection.
        Dim da As New SqlDataAdapter(StrSql, cnTpXBRL)
        ' If() turns a Nothing year into an empty string. A SqlParameter whose Value is Nothing
        ' counts as not supplied and the query fails, while an empty string simply matches no
        ' rows.
        da.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        ' Fill adds a table named "Applicability Of Schedule" to Dshtml, with rows in ID order.
        ' The name passed here is the one looked up on the next line, so the two strings must
        ' match.
        da.Fill(Dshtml, "Applicability Of Schedule")
        ' dt stays in use until the end of the handler. Each optional note near the end finds its
        ' row by ScheduleName in this table instead of querying the database again.
        dt = Dshtml.Tables("Applicability Of Schedule")
        ' With no applicability rows the handler stops here, before any delete, file dialog or
        ' write. Nothing stored is touched on this path.
        If dt.Rows.Count = 0 Then
            MsgBox("You have not set the Applicability of the Schedule / Notes to Balance Sheet / Profit and Loss Account" & vbCrLf & "Please set the Applicability of Schedule / Notes", vbCritical)
            ' Opens the applicability form for the user to fill in. The handler then exits, so the
            ' balance sheet must be generated again with this button once applicability is set.
            frmScheduleApplicability.Show()
            frmScheduleApplicability.BringToFront()
            Exit Sub
        End If
        '=======================================================================================
        'Element Tagging
        dtElementTaging.Clear()
        ' These tagging objects are not declared in this handler, so their contents last between
        ' clicks. Both are emptied here before the stored rows are removed.
        dsElementTaging.Clear()
        ' Deletes every ElementTagging row for the company across all years, not just the current
        ' FY. This runs before the save dialog, so cancelling the dialog below still leaves the
        ' company's tagging rows deleted.
        StrSql = "Delete From ElementTagging Where CompanyID =" & intCompanyID.ToString
        ' Built on the shared connection. The row count from ExecuteNonQuery is not checked, so a
        ' company with no tagging rows simply deletes nothing and the run continues.
        cmdToExecute = New SqlCommand(StrSql, cnTpXBRL)
        cmdToExecute.ExecuteNonQuery()
        ' Clearing the reference lets cmdToExecute be rebuilt for the context delete below. The
        ' command object is not disposed here.
        cmdToExecute = Nothing
        ' Reloaded right after the delete, so the table starts empty but keeps the column schema.
        ' The Update near the end writes back whatever rows it holds by then.
        StrSql = "Select * From ElementTagging Where CompanyID =" & intCompanyID.ToString
        ' A new adapter replaces any adapter kept from an earlier click. Its SELECT text is what
        ' the command builder near the end reads to generate the commands that save tagging rows.
        daElementTaging = New SqlDataAdapter(StrSql, cnTpXBRL)
        ' Fill appends to rows already in a table. Clearing first stops rows from an earlier click
        ' from mixing with this load.
        dsElementTaging.Clear()
        ' Right after the delete this Fill returns no rows, but it still builds the ElementTagging
        ' table and its columns from the database schema.
        daElementTaging.Fill(dsElementTaging, "ElementTagging")
        dtElementTaging.Clear()
        ' From here on, dtElementTaging is the DataTable inside dsElementTaging. A row added
        ' through either reference is the same row, and Update near the end sends it.
        dtElementTaging = dsElementTaging.Tables("ElementTagging")
        '==================================================================================
        'Context Reference
        StrSql = "Delete From ContextReference Where CompanyID =" & intCompanyID.ToString _
                      & " And FY = @FY"
        ' Unlike ElementTagging, context rows are cleared only for the current FY. Rows for other
        ' years of the same company stay in the table.
        cmdToExecute = New SqlCommand(StrSql, cnTpXBRL)
        ' If() keeps the delete's @FY parameter from being Nothing. Every @FY parameter in this
        ' handler uses the same guard.
        cmdToExecute.Parameters.AddWithValue("@FY", If(strFY, ""))
        ' Runs before the SELECT below, so that the reload returns no context rows for this
        ' company and year.
        cmdToExecute.ExecuteNonQuery()
        cmdToExecute = Nothing

        StrSql = "Select * From ContextReference Where CompanyID =" & intCompanyID.ToString _
                      & " And FY = @FY"
        ' This adapter gets its own parameterised SELECT for the same company and year. No command
        ' builder is created for it in this handler.
        daContextReference = New SqlDataAdapter(StrSql, cnTpXBRL)
        daContextReference.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        ' Cleared before Fill for the same reason: without it, context rows loaded by an earlier
        ' click would stay alongside the new ones.
        dsContextReference.Clear()
        ' After the delete, Fill again returns no rows. The result is an empty ContextReference
        ' table that still carries the stored columns.
        daContextReference.Fill(dsContextReference, "ContextReference")
        dtContextReference.Clear()
        ' dtContextReference now points at the freshly filled table, replacing any table reference
        ' kept from an earlier click.
        dtContextReference = dsContextReference.Tables("ContextReference")
        '=========================================================================
        SaveFD.Filter = "XML files (*.xml)|*.xml|All files (*.*)|*.*"
        SaveFD.FilterIndex = 0
        ' The suggested name is the company name text from the company form followed by "-BS". A
        ' company name N gives "N-BS", and an empty name box gives just "-BS".
        SaveFD.FileName = frmCompanyIndex.txtCompanyName.Text & "-BS"
        SaveFD.Title = "GalreRen XBRL 2012 - Save Balance Sheet"
        ' Returns without writing a file. Both delete statements above have already run, so the
        ' company's ElementTagging rows and this year's ContextReference rows stay cleared.
        If SaveFD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        Dim strFactDecimals As String
        strFactDecimals = "INF"
        ' Each of the six listed rounding levels gives "2". Any other text, including an empty
        ' combo, keeps "INF". The chosen value is passed unchanged to every writer below.
        Select Case frmCompanyIndex.cboLevelOfRounding.Text
            Case "Actual"
                strFactDecimals = "2"
            Case "Thousands"
                strFactDecimals = "2"
            Case "Lakhs"
                strFactDecimals = "2"
            Case "Millions"
                strFactDecimals = "2"
            Case "Crores"
                strFactDecimals = "2"
            Case "Billions"
                strFactDecimals = "2"
        End Select
        ' Opening the writer overwrites the chosen file. UTF8Encoding(False) writes UTF-8 without
        ' a byte order mark.
        XWriter = New XmlTextWriter(SaveFD.FileName, New UTF8Encoding(False))
        ' Indented formatting adds line breaks and indentation between elements. Fact text values
        ' are still written exactly as the writers pass them.
        XWriter.Formatting = Formatting.Indented
        ' The status text set before each section stays visible after a failure, because
        ' ErrHandler does not change the label. It therefore shows which section was being written
        ' when the error happened.
        lblStatus.Text = "Please wait File writing is in progress"
        ' Writes the XML declaration, which must come before the root element.
        XWriter.WriteStartDocument()
        ' Records the application version in a comment at the top of the file.
        XWriter.WriteComment("GalreRen XBRL Version - " & Application.ProductVersion.ToString)
        ' The root element and every namespace prefix used in element names below are declared
        ' here as plain xmlns attributes. A prefix used later must appear in this list.
        XWriter.WriteStartElement("xbrli:xbrl")
        ' Each xmlns entry is written as an ordinary attribute whose full name is the text given.
        ' The writer is not handed the namespace any other way, so the prefix and URI spelled here
        ' are exactly what appear in the file.
        XWriter.WriteAttributeString("xmlns:ref", "http://www.xbrl.org/2006/ref")
        XWriter.WriteAttributeString("xmlns:xbrldt", "http://xbrl.org/2005/xbrldt")
        XWriter.WriteAttributeString("xmlns:nonnum", "http://www.xbrl.org/dtr/type/non-numeric")
        XWriter.WriteAttributeString("xmlns:in-gaap", "http://www.icai.org/xbrl/taxonomy/2012-03-31/in-gaap")
        XWriter.WriteAttributeString("xmlns:in-ca", "http://www.icai.org/xbrl/taxonomy/2012-03-31/in-ca")

        ' These two role prefixes are long and contain hyphens. Any element written with them
        ' later must use exactly the same prefix text, or it will not resolve to these URIs.
        XWriter.WriteAttributeString("xmlns:in-gaap-roles-2012-03-31", "http://www.icai.org/xbrl/taxonomy/2012-03-31/in-gaap-roles")
        XWriter.WriteAttributeString("xmlns:in-ca-roles-2012-03-31", "http://www.icai.org/xbrl/taxonomy/2012-03-31/in-ca-roles")
        XWriter.WriteAttributeString("xmlns:link", "http://www.xbrl.org/2003/linkbase")
        XWriter.WriteAttributeString("xmlns:net", "http://www.xbrl.org/2009/role/net")
        XWriter.WriteAttributeString("xmlns:num", "http://www.xbrl.org/dtr/type/numeric")
        XWriter.WriteAttributeString("xmlns:xlink", "http://www.w3.org/1999/xlink")
        XWriter.WriteAttributeString("xmlns:iso4217", "http://www.xbrl.org/2003/iso4217")
        XWriter.WriteAttributeString("xmlns:xhtml", "http://www.w3.org/1999/xhtml")
        XWriter.WriteAttributeString("xmlns:negated", "http://www.xbrl.org/2009/role/negated")
        ' The xbrli prefix in the root element's own name is declared here, after that name was
        ' written. XML applies a namespace declaration to the element it sits on whatever the
        ' attribute order, so the root still resolves.
        XWriter.WriteAttributeString("xmlns:xbrli", "http://www.xbrl.org/2003/instance")
        XWriter.WriteAttributeString("xmlns:xbrldi", "http://xbrl.org/2006/xbrldi")
        XWriter.WriteAttributeString("xmlns:xsi", "http://www.w3.org/2001/XMLSchema-instance")

        ' Points the instance at the taxonomy entry-point schema, which defines the element names
        ' written below.
        XWriter.WriteElementString("link:schemaRef xlink:type=""simple"" xlink:href=""http://www.mca.gov.in/XBRL/2012/08/02/Taxonomy/CnI/in-ci-ent-2012-03-31.xsd""", "")
        '-------------------------------------------------------------------------------
        'Currency
        XWriter.WriteStartElement("xbrli:unit")
        ' Numeric facts refer to a unit by its id through unitRef. These four ids must match the
        ' unit names the fact writers emit.
        XWriter.WriteAttributeString("id", "INR")
        ' The measure text iso4217:INR resolves through the iso4217 prefix declared on the root
        ' element.
        XWriter.WriteElementString("xbrli:measure", "iso4217:INR")
        ' Closes the INR unit. Each unit is its own start and end pair. An unbalanced pair would
        ' push every later element inside this unit.
        XWriter.WriteEndElement()
        '-------------------------------------------------------------------------------
        'Currency per shares
        XWriter.WriteStartElement("xbrli:unit")
        XWriter.WriteAttributeString("id", "INRPerShare")
        ' A per-share amount is a divide unit: INR in the numerator over shares in the
        ' denominator.
        XWriter.WriteStartElement("xbrli:divide")
        XWriter.WriteStartElement("xbrli:unitNumerator")
        XWriter.WriteElementString("xbrli:measure", "iso4217:INR")
        XWriter.WriteEndElement()
        XWriter.WriteStartElement("xbrli:unitDenominator")
        XWriter.WriteElementString("xbrli:measure", "xbrli:shares")
        ' Closes unitDenominator. The next two calls close divide and then the INRPerShare unit,
        ' in reverse of the order they were opened.
        XWriter.WriteEndElement()
        XWriter.WriteEndElement()
        XWriter.WriteEndElement()
        '----------------------------------------------------------------------
        'Shares
        XWriter.WriteStartElement("xbrli:unit")
        ' The Shares unit is used for share counts, and Pure for dimensionless values such as
        ' ratios.
        XWriter.WriteAttributeString("id", "Shares")
        ' xbrli:shares is the same measure used as the denominator of INRPerShare. The per-share
        ' unit and the share-count unit therefore refer to one measure.
        XWriter.WriteElementString("xbrli:measure", "xbrli:shares")
        XWriter.WriteEndElement()
        '-------------------------------------------------------------------------------
        'Pure
        XWriter.WriteStartElement("xbrli:unit")
        XWriter.WriteAttributeString("id", "Pure")
        XWriter.WriteElementString("xbrli:measure", "xbrli:pure")
        ' All four units are complete before the first schedule call, so every fact written after
        ' this point can refer to any of them by id.
        XWriter.WriteEndElement()
        '-----------------------------------------------------
        'Cash Flow  statement, direct

        If frmCompanyIndex.cboCashFlowStatement.Text = "Direct Method" Then
            ' The combo text must be exactly "Direct Method" or "Indirect Method". Any other value
            ' writes neither cash flow statement, and only one of the two can be written.
            lblStatus.Text = "Please wait checking and writing [100300] Cash flow statement, direct"
            ' WriteSchedule gets the schedule name, the shared writer, the NoteSrNo1 variable and
            ' the decimals text. Every section writes through this one writer while the root
            ' element is open, so the order of calls here is the order of content in the file.
            WriteSchedule("CashFlowDirectMethod", XWriter, NoteSrNo1, strFactDecimals)
        End If
        '------------------------------------------------------------
        'Cash flowStatement indirect
        If frmCompanyIndex.cboCashFlowStatement.Text = "Indirect Method" Then
            lblStatus.Text = "Please wait checking and writing [100400] Cash flow statement, indirect"
            ' The indirect method is tested separately after the direct method. Both tests read
            ' the same combo, whose text is also written as the TypeOfCashFlowStatement fact near
            ' the end.
            WriteSchedule("CashFlowIndirectMethod", XWriter, NoteSrNo1, strFactDecimals)
        End If
        '---------------------------------------------------------------------
        'Writing Share Capital
        lblStatus.Text = "Please wait checking and writing Schedule - Share capital"
        ' Share capital is written without consulting the applicability table. From here through
        ' the directors' report, sections depend only on report type, checkboxes and the
        ' first-year box. The applicability lookups start after that.
        WriteSchedule("Share Capital", XWriter, NoteSrNo1, strFactDecimals)
        ' The class details come first, then one summation call each for equity, preference and
        ' total share capital. The same order is repeated for the previous year.
        WriteShareCapitaldetails("DetailsOfClassesOfShareCapitalFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfClassesOfShareCapitalTable", strFY, 0)
        ' Summation members are written in the order equity, preference, then total share capital.
        ' The previous-year block repeats this order.
        WriteShareCapitaldetailsSummationMember("DetailsOfClassesOfShareCapitalFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfClassesOfShareCapitalTable", strFY, "EquitySharesMember", 0)
        WriteShareCapitaldetailsSummationMember("DetailsOfClassesOfShareCapitalFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfClassesOfShareCapitalTable", strFY, "PreferenceSharesMember", 0)
        WriteShareCapitaldetailsSummationMember("DetailsOfClassesOfShareCapitalFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfClassesOfShareCapitalTable", strFY, "ShareCapitalMember", 0)
        ' The same pattern applies throughout: current-year details are always written, and
        ' previous-year details only when the first-year box is unchecked. A first filing
        ' therefore carries a single year of detail facts.
        If chkFirstYearOfFiling.Checked = False Then
            ' Only the year argument changes. strPreviousYear replaces strFY, while the source
            ' table, taxonomy table and trailing 0 stay the same.
            WriteShareCapitaldetails("DetailsOfClassesOfShareCapitalFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfClassesOfShareCapitalTable", strPreviousYear, 0)
            WriteShareCapitaldetailsSummationMember("DetailsOfClassesOfShareCapitalFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfClassesOfShareCapitalTable", strPreviousYear, "EquitySharesMember", 0)
            WriteShareCapitaldetailsSummationMember("DetailsOfClassesOfShareCapitalFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfClassesOfShareCapitalTable", strPreviousYear, "PreferenceSharesMember", 0)
            WriteShareCapitaldetailsSummationMember("DetailsOfClassesOfShareCapitalFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfClassesOfShareCapitalTable", strPreviousYear, "ShareCapitalMember", 0)
        End If
        ' Shareholding above five percent is written for the current year only. There is no
        ' previous-year call.
        WriteDisclosureOfShareholdingMoreThanFivePerCentInCompany("DetailsOfShareHoldingFivePercentFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfShareholdingMoreThanFivePerCentInCompanyTable", strFY, 0, "TypeOfShare")

        'New Schedule in MCA Taxonomy 2012
        '---------------------------------------------------------------------
        'Reserves and Surplus
        lblStatus.Text = "Please wait checking and writing [200200] Notes - Reserves and surplus"
        ' Reserves and surplus are written on every run. The change-in-reserves details for each
        ' year follow the schedule call.
        WriteSchedule("ReservsAndSurplus", XWriter, NoteSrNo1, strFactDecimals)
        ' Changes in reserves are read from one source table for each year, with
        ' "Reserves-Opening" as the last argument in both calls.
        WriteScheduleReservesAndSurplusDetails("Notes ResurveAndSurplus - ChangesInReserveFY12", XWriter, NoteSrNo1, strFactDecimals, "StatementOfChangesInReservesTable", strFY, 0, "Reserves-Opening")
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleReservesAndSurplusDetails("Notes ResurveAndSurplus - ChangesInReserveFY12", XWriter, NoteSrNo1, strFactDecimals, "StatementOfChangesInReservesTable", strPreviousYear, 0, "Reserves-Opening")
        End If
        '------------------------------------------------------------------------
        'Borrowings
        lblStatus.Text = "Please wait checking and writing [200300] Notes - Borrowings"
        ' Borrowings start with the schedule call. The detail, summary, and bonds or debentures
        ' tables follow, each written for the current year before the previous year.
        WriteSchedule("NotesBorrowingFY12", XWriter, NoteSrNo1, strFactDecimals)
        ' The detail table and its Summary table feed the same taxonomy table and axis, one call
        ' each per year.
        WriteScheduleDetailsOfBorrowings("NotesBorrowingFY12 - NotesDetailsOfBorrowingFY12", XWriter, NoteSrNo1, strFactDecimals, "ClassificationOfBorrowingsTable", strFY, 0, "ClassificationBasedOnTimePeriodAxis")
        WriteScheduleDetailsOfBorrowings("NotesBorrowingFY12 - NotesDetailsOfBorrowingFY12Summary", XWriter, NoteSrNo1, strFactDecimals, "ClassificationOfBorrowingsTable", strFY, 0, "ClassificationBasedOnTimePeriodAxis")
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsOfBorrowings("NotesBorrowingFY12 - NotesDetailsOfBorrowingFY12", XWriter, NoteSrNo1, strFactDecimals, "ClassificationOfBorrowingsTable", strPreviousYear, 0, "ClassificationBasedOnTimePeriodAxis")
            WriteScheduleDetailsOfBorrowings("NotesBorrowingFY12 - NotesDetailsOfBorrowingFY12Summary", XWriter, NoteSrNo1, strFactDecimals, "ClassificationOfBorrowingsTable", strPreviousYear, 0, "ClassificationBasedOnTimePeriodAxis")
        End If
        ' Calls of this kind pass -1 as the numeric argument. The one-axis-and-members calls pass
        ' 0.
        WriteScheduleDetailsWithoutMember("NotesBorrowingFY12 - NotesDetailsOfBondsOrDebenturesFY12", "DetailsOfBondsOrDebenturesAxis", XWriter, NoteSrNo1, strFactDecimals, "DetailsOfBondsOrDebenturesTable", strFY, -1, "")
        ' Bonds and debentures pass an empty last argument in both years. Every
        ' WriteScheduleDetailsWithoutMember call in this handler passes an empty string there.
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsWithoutMember("NotesBorrowingFY12 - NotesDetailsOfBondsOrDebenturesFY12", "DetailsOfBondsOrDebenturesAxis", XWriter, NoteSrNo1, strFactDecimals, "DetailsOfBondsOrDebenturesTable", strPreviousYear, -1, "")
        End If
        'Added a New Schedule For MCA 2012
        '--------------------------------------------------------
        'Non Current Investment 
        lblStatus.Text = "Please wait checking and writing [200400] Notes - Non-current investments"
        ' Non-current investments have no axis-and-member details. The schedule call is followed
        ' only by the investment detail table for each year.
        WriteSchedule("NotesNonCurrentInvestmentFY12", XWriter, NoteSrNo1, strFactDecimals)
        '-------------------------------------------------------
        'The following changes were made under this schedule for MCA 2012
        WriteScheduleDetailsWithoutMember("NotesDetailsNonCurrentInvestmentFY12", "ClassificationOfNoncurrentInvestmentsAxis", XWriter, NoteSrNo1, strFactDecimals, "DetailsOfNoncurrentInvestmentsTable", strFY, -1, "")
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsWithoutMember("NotesDetailsNonCurrentInvestmentFY12", "ClassificationOfNoncurrentInvestmentsAxis", XWriter, NoteSrNo1, strFactDecimals, "DetailsOfNoncurrentInvestmentsTable", strPreviousYear, -1, "")
        End If
        '-------------------------------------------------------
        'Current Investment 
        lblStatus.Text = "Please wait checking and writing [200500] Notes - Current investments"
        ' Current investments follow the non-current block: the schedule call, then the detail
        ' table on ClassificationOfCurrentInvestmentsAxis for the current year and, unless this is
        ' a first filing, the previous year.
        WriteSchedule("NotesCurrentInvestmentFY12", XWriter, NoteSrNo1, strFactDecimals)

        WriteScheduleDetailsWithoutMember("NotesDetailsCurrentInvestmentFY12", "ClassificationOfCurrentInvestmentsAxis", XWriter, NoteSrNo1, strFactDecimals, "DetailsOfCurrentInvestmentsTable", strFY, -1, "")
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsWithoutMember("NotesDetailsCurrentInvestmentFY12", "ClassificationOfCurrentInvestmentsAxis", XWriter, NoteSrNo1, strFactDecimals, "DetailsOfCurrentInvestmentsTable", strPreviousYear, -1, "")
        End If
        '-------------------------------------------------------------
        'Sub Classification
        lblStatus.Text = "Please wait checking and writing [200600] Notes - Subclassification and notes on liabilities and assets"
        ' The sub-classification schedule is followed by a long run of detail tables: provisions,
        ' producing and preproducing properties, loans and advances, receivables, inventories, and
        ' domestic and foreign bank balances.
        WriteSchedule("NotesSubclassificationFY12", XWriter, NoteSrNo1, strFactDecimals)
        'New Schedule Introduce in MCA Taxonomy 2012
        'For [201400]200600 Notes - Subclassification and notes on liabilities and assets
        WriteDiscloserofBreakupofProvision("NotesSubclassificationFY12-DetailsBreakUpOfProvisionFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfBreakupOfProvisionsTable", strFY, 0)
        If chkFirstYearOfFiling.Checked = False Then
            WriteDiscloserofBreakupofProvision("NotesSubclassificationFY12-DetailsBreakUpOfProvisionFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfBreakupOfProvisionsTable", strPreviousYear, 0)
        End If
        '*****************************************************************************
        'New Schedule  
        'For [201400]200600 Notes - Subclassification and notes on liabilities and assets
        WriteScheduleDetailsOfProducingProperties("NotesSubclassificationFY12-DetailProducingProertiesFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfDetailsOfProducingPropertiesTable", strFY, 0, "")
        ' Producing properties take one call per year with an empty last argument. Preproducing
        ' properties, below, take one call per member per year instead.
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsOfProducingProperties("NotesSubclassificationFY12-DetailProducingProertiesFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfDetailsOfProducingPropertiesTable", strPreviousYear, 0, "")
        End If
        '*****************************************************************************
        WriteScheduleDetailsOfPreproducingProperties("NotesSubclassificationFY12-DisclosurePreproducingPropertiesFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfDetailsOfPreproducingPropertiesTable", strFY, "GrossCarryingAmountMember", 0, "")
        ' Depletion comes after gross carrying amount. The three preproducing members are written
        ' in the order gross, depletion, carrying amount in both years.
        WriteScheduleDetailsOfPreproducingProperties("NotesSubclassificationFY12-DisclosurePreproducingPropertiesFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfDetailsOfPreproducingPropertiesTable", strFY, "DepletionMember", 0, "")
        WriteScheduleDetailsOfPreproducingProperties("NotesSubclassificationFY12-DisclosurePreproducingPropertiesFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfDetailsOfPreproducingPropertiesTable", strFY, "CarryingAmountOfPreproducingPropertiesMember", 0, "")
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsOfPreproducingProperties("NotesSubclassificationFY12-DisclosurePreproducingPropertiesFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfDetailsOfPreproducingPropertiesTable", strPreviousYear, "GrossCarryingAmountMember", 0, "")
            WriteScheduleDetailsOfPreproducingProperties("NotesSubclassificationFY12-DisclosurePreproducingPropertiesFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfDetailsOfPreproducingPropertiesTable", strPreviousYear, "DepletionMember", 0, "")
            WriteScheduleDetailsOfPreproducingProperties("NotesSubclassificationFY12-DisclosurePreproducingPropertiesFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfDetailsOfPreproducingPropertiesTable", strPreviousYear, "CarryingAmountOfPreproducingPropertiesMember", 0, "")
        End If
        '-------------------------------------------------------------------------
        'End Here
        WriteScheduleDetailsLoansAndAdvances("NotesSubclassificationFY12-LoansAndAdvancesFY12", XWriter, NoteSrNo1, strFactDecimals, "LoansAndAdvancesTable", strFY, 0, "ClassificationBasedOnTimePeriodMember", "")
        '--------------
        WriteScheduleDetailsLoansAndAdvances("NotesSubclassificationFY12-LoansAndAdvancesFY12", XWriter, NoteSrNo1, strFactDecimals, "LoansAndAdvancesTable", strFY, 0, "ClassificationBasedOnTimePeriodMember", "AdvanceTaxMember")
        '------------------
        '------------------
        WriteScheduleDetailsLoansAndAdvances("NotesSubclassificationFY12-LoansAndAdvancesFY12", XWriter, NoteSrNo1, strFactDecimals, "LoansAndAdvancesTable", strFY, 0, "ClassificationBasedOnTimePeriodMember", "LoansAndAdvancesToRelatedPartiesMember")
        '------------
        WriteScheduleDetailsLoansAndAdvances("NotesSubclassificationFY12-LoansAndAdvancesFY12", XWriter, NoteSrNo1, strFactDecimals, "LoansAndAdvancesTable", strFY, 0, "ClassificationBasedOnTimePeriodMember", "OtherLoansAndAdvancesMember")
        ' The five current-year calls differ only in the last argument. It runs empty first, then
        ' AdvanceTaxMember, LoansAndAdvancesToRelatedPartiesMember, OtherLoansAndAdvancesMember,
        ' and finally LoansAndAdvancesMember.
        WriteScheduleDetailsLoansAndAdvances("NotesSubclassificationFY12-LoansAndAdvancesFY12", XWriter, NoteSrNo1, strFactDecimals, "LoansAndAdvancesTable", strFY, 0, "ClassificationBasedOnTimePeriodMember", "LoansAndAdvancesMember")

        If chkFirstYearOfFiling.Checked = False Then
            ' The previous-year calls pass "LoansAndAdvancesGross" where the current-year calls
            ' pass "ClassificationBasedOnTimePeriodMember". The last argument runs through the
            ' same five values in the same order.
            WriteScheduleDetailsLoansAndAdvances("NotesSubclassificationFY12-LoansAndAdvancesFY12", XWriter, NoteSrNo1, strFactDecimals, "LoansAndAdvancesTable", strPreviousYear, 0, "LoansAndAdvancesGross", "")
            '--------------
            WriteScheduleDetailsLoansAndAdvances("NotesSubclassificationFY12-LoansAndAdvancesFY12", XWriter, NoteSrNo1, strFactDecimals, "LoansAndAdvancesTable", strPreviousYear, 0, "LoansAndAdvancesGross", "AdvanceTaxMember")
            '------------------
            '------------------
            WriteScheduleDetailsLoansAndAdvances("NotesSubclassificationFY12-LoansAndAdvancesFY12", XWriter, NoteSrNo1, strFactDecimals, "LoansAndAdvancesTable", strPreviousYear, 0, "LoansAndAdvancesGross", "LoansAndAdvancesToRelatedPartiesMember")
            '------------
            WriteScheduleDetailsLoansAndAdvances("NotesSubclassificationFY12-LoansAndAdvancesFY12", XWriter, NoteSrNo1, strFactDecimals, "LoansAndAdvancesTable", strPreviousYear, 0, "LoansAndAdvancesGross", "OtherLoansAndAdvancesMember")
            WriteScheduleDetailsLoansAndAdvances("NotesSubclassificationFY12-LoansAndAdvancesFY12", XWriter, NoteSrNo1, strFactDecimals, "LoansAndAdvancesTable", strPreviousYear, 0, "LoansAndAdvancesGross", "LoansAndAdvancesMember")
        End If
        '----------------------------------------------------------------------------------------------------------------------
        '  New Schedule is introduce base on MCA Taxonomu 2012
        '    11200600 Notes - Subclassification and notes on liabilities and assets
        '----------------------------------------------------------------------------------------------------------------------
        WriteScheduleDetailsWithOneAxisAndMembers("NotesSubclassificationFY12-DetailsLongTermTradeReceivablesFY12", "ClassificationOfAssetsBasedOnSecurityAxis", XWriter, NoteSrNo1, strFactDecimals, "ClassificationOfLongTermTradeReceivablesTable", strFY, 0, "LongTermTradeReceivablesGross", False)
        ' Long-term trade receivables, inventories and trade receivables all use the one-axis call
        ' with 0 and a trailing False. Both receivables tables share
        ' ClassificationOfAssetsBasedOnSecurityAxis.
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsWithOneAxisAndMembers("NotesSubclassificationFY12-DetailsLongTermTradeReceivablesFY12", "ClassificationOfAssetsBasedOnSecurityAxis", XWriter, NoteSrNo1, strFactDecimals, "ClassificationOfLongTermTradeReceivablesTable", strPreviousYear, 0, "LongTermTradeReceivablesGross", False)
        End If

        ' Inventories pass "Inventories" in the ninth position, where the receivables calls pass
        ' their gross receivables element.
        WriteScheduleDetailsWithOneAxisAndMembers("NotesSubclassificationFY12-DetailsInventoriesFY12", "ClassificationOfInventoriesAxis", XWriter, NoteSrNo1, strFactDecimals, "ClassificationOfInventoriesTable", strFY, 0, "Inventories", False)
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsWithOneAxisAndMembers("NotesSubclassificationFY12-DetailsInventoriesFY12", "ClassificationOfInventoriesAxis", XWriter, NoteSrNo1, strFactDecimals, "ClassificationOfInventoriesTable", strPreviousYear, 0, "Inventories", False)
        End If

        WriteScheduleDetailsWithOneAxisAndMembers("NotesSubclassificationFY12-DetailsTradeReceivablesFY12", "ClassificationOfAssetsBasedOnSecurityAxis", XWriter, NoteSrNo1, strFactDecimals, "SubclassificationOfTradeReceivablesTable", strFY, 0, "TradeReceivablesGross", False)

        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsWithOneAxisAndMembers("NotesSubclassificationFY12-DetailsTradeReceivablesFY12", "ClassificationOfAssetsBasedOnSecurityAxis", XWriter, NoteSrNo1, strFactDecimals, "SubclassificationOfTradeReceivablesTable", strPreviousYear, 0, "TradeReceivablesGross", False)
        End If

        '-------------------------------------------------------------------
        'Details of bank balance
        WriteScheduleDetailsWithoutMember("NotesSubclassificationFY12-DetailsBankBalanceFY12", "DetailsOfBalancesWithBanksAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfDetailsOfBalancesWithBanksTable", strFY, -1, "")
        ' Domestic and foreign bank balances are separate tables with separate axes. Each is
        ' written for the current year and, unless this is a first filing, for the previous year.
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsWithoutMember("NotesSubclassificationFY12-DetailsBankBalanceFY12", "DetailsOfBalancesWithBanksAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfDetailsOfBalancesWithBanksTable", strPreviousYear, -1, "")
        End If

        WriteScheduleDetailsWithoutMember("NotesSubclassificationFY12-DetailsForeignBankBalanceFY12", "DetailsOfBalancesWithForeignBanksAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfDetailsOfBalancesWithForeignBanksTable", strFY, -1, "")
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsWithoutMember("NotesSubclassificationFY12-DetailsForeignBankBalanceFY12", "DetailsOfBalancesWithForeignBanksAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfDetailsOfBalancesWithForeignBanksTable", strPreviousYear, -1, "")
        End If
        '-------------------------------------------------------------------------------
        'Additional Notes
        lblStatus.Text = "Please wait checking and writing [200700] Notes - Additional disclosures on balance sheet"
        ' The additional balance-sheet disclosures schedule is followed only by the MSMED detail
        ' table, for each year.
        WriteSchedule("AdditionalDetailsBalanceSheet", XWriter, NoteSrNo1, strFactDecimals)
        WriteScheduleDetailsWithoutMember("NotesDetailsMSMEDFY12", "MicroSmallMediumEnterprisesAxis", XWriter, NoteSrNo1, strFactDecimals, "DetailsOfDisclosuresRequiredUnderMSMEDAct2006Table", strFY, -1, "")
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsWithoutMember("NotesDetailsMSMEDFY12", "MicroSmallMediumEnterprisesAxis", XWriter, NoteSrNo1, strFactDecimals, "DetailsOfDisclosuresRequiredUnderMSMEDAct2006Table", strPreviousYear, -1, "")
        End If
        '---------------------------------------------------------------------------------
        'Acqisition And Disposal of Investment
        '----------------------------------------------------------------------------------------------------------
        'Updated in for MCA Taxonomy 2012 on 30th Jan 2014
        'Bcoz of Removal of Two Line Item in Taxonomy 2012
        '-------------------------
        WriteScheduleDetailsWithoutMember("NotesAcquisitionDisposalInvestmentsFY12", "AcquisitionAndDisposalOfInvestmentsAxis", XWriter, NoteSrNo1, strFactDecimals, "AcquisitionAndDisposalOfInvestmentsTable", strFY, -1, "")
        ' Acquisitions and disposals of investments have no schedule call of their own here. Only
        ' the detail table is written, for each year.
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsWithoutMember("NotesAcquisitionDisposalInvestmentsFY12", "AcquisitionAndDisposalOfInvestmentsAxis", XWriter, NoteSrNo1, strFactDecimals, "AcquisitionAndDisposalOfInvestmentsTable", strPreviousYear, -1, "")
        End If
        '---------------------------------------------------------------------------
        'Tangible Asset Revision
        lblStatus.Text = "Please wait checking and writing [201000] Notes - Tangible assets"
        ' The tangible-asset detail calls below use the three flags either all False or with
        ' exactly one set. Each flag pattern is written for the gross, accumulated-depreciation
        ' and carrying members, giving twelve calls per year.
        WriteSchedule("NotesTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals)
        'Gross Addition Transferred
        '***************************************************************************
        WriteScheduleDetailsTangibleAsset(False, False, False, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strFY, "GrossCarryingAmountMember", 0, "")
        WriteScheduleDetailsTangibleAsset(False, False, False, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strFY, "AccumulatedDepreciationAndImpairmentMember", 0, "")
        WriteScheduleDetailsTangibleAsset(False, False, False, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strFY, "CarryingAmountMember", 0, "")

        ' The pattern with only the third flag set comes second, after the all-False pattern. The
        ' second-flag and first-flag patterns follow, and the previous-year block repeats the same
        ' order.
        WriteScheduleDetailsTangibleAsset(False, False, True, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strFY, "GrossCarryingAmountMember", 0, "")
        WriteScheduleDetailsTangibleAsset(False, False, True, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strFY, "AccumulatedDepreciationAndImpairmentMember", 0, "")
        WriteScheduleDetailsTangibleAsset(False, False, True, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strFY, "CarryingAmountMember", 0, "")
        'Gross Addition Revalution
        '****************************************************************************
        WriteScheduleDetailsTangibleAsset(False, True, False, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strFY, "GrossCarryingAmountMember", 0, "")
        WriteScheduleDetailsTangibleAsset(False, True, False, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strFY, "AccumulatedDepreciationAndImpairmentMember", 0, "")
        WriteScheduleDetailsTangibleAsset(False, True, False, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strFY, "CarryingAmountMember", 0, "")

        WriteScheduleDetailsTangibleAsset(True, False, False, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strFY, "GrossCarryingAmountMember", 0, "")
        WriteScheduleDetailsTangibleAsset(True, False, False, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strFY, "AccumulatedDepreciationAndImpairmentMember", 0, "")
        WriteScheduleDetailsTangibleAsset(True, False, False, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strFY, "CarryingAmountMember", 0, "")
        ' A first filing writes twelve tangible-asset detail calls. Any other filing writes
        ' twenty-four, the second twelve using strPreviousYear with identical flags and members.
        If chkFirstYearOfFiling.Checked = False Then
            '***************************************************************************
            WriteScheduleDetailsTangibleAsset(False, False, False, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strPreviousYear, "GrossCarryingAmountMember", 0, "")
            WriteScheduleDetailsTangibleAsset(False, False, False, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strPreviousYear, "AccumulatedDepreciationAndImpairmentMember", 0, "")
            WriteScheduleDetailsTangibleAsset(False, False, False, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strPreviousYear, "CarryingAmountMember", 0, "")
            WriteScheduleDetailsTangibleAsset(False, False, True, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strPreviousYear, "GrossCarryingAmountMember", 0, "")
            WriteScheduleDetailsTangibleAsset(False, False, True, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strPreviousYear, "AccumulatedDepreciationAndImpairmentMember", 0, "")
            WriteScheduleDetailsTangibleAsset(False, False, True, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strPreviousYear, "CarryingAmountMember", 0, "")
            'Gross Addition Revalution
            '****************************************************************************
            WriteScheduleDetailsTangibleAsset(False, True, False, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strPreviousYear, "GrossCarryingAmountMember", 0, "")
            WriteScheduleDetailsTangibleAsset(False, True, False, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strPreviousYear, "AccumulatedDepreciationAndImpairmentMember", 0, "")
            WriteScheduleDetailsTangibleAsset(False, True, False, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strPreviousYear, "CarryingAmountMember", 0, "")
            WriteScheduleDetailsTangibleAsset(True, False, False, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strPreviousYear, "GrossCarryingAmountMember", 0, "")
            WriteScheduleDetailsTangibleAsset(True, False, False, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strPreviousYear, "AccumulatedDepreciationAndImpairmentMember", 0, "")
            WriteScheduleDetailsTangibleAsset(True, False, False, "Notes - Tangible assets - DisclosureOfTangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTangibleAssetsTable", strPreviousYear, "CarryingAmountMember", 0, "")
        End If
        '--------------------------------------------------------------------------------

        WriteScheduleDetailsTangibleAssetAddinfo("Notes - Tangible assets - DisclosureOfAdditionalInformationTangibleAssets", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfAdditionalInformationTangibleAssetsTable", strFY, 0, "DepreciationMethodTangibleAssets")
        ' The additional-information table is written once per year, after all the tangible detail
        ' calls.
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsTangibleAssetAddinfo("Notes - Tangible assets - DisclosureOfAdditionalInformationTangibleAssets", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfAdditionalInformationTangibleAssetsTable", strPreviousYear, 0, "DepreciationMethodTangibleAssets")
        End If

        '----------------------------------------------------------------------------
        'Updated in for MCA Taxonomy 2012 on 31th Jan 2014
        'OtherIntangibleAssetsTable
        '***************************************************************************
        lblStatus.Text = "Please wait checking and writing [201100] Notes - Intangible assets"
        ' Intangible assets start with their own schedule call. Twelve detail calls per year
        ' follow, then InsertAddInfoToIntangibleAsset, then the additional-information table.
        WriteSchedule("NotesIntangibleAssets", XWriter, NoteSrNo1, strFactDecimals)

        ' The intangible-asset calls follow the tangible pattern: four flag patterns times three
        ' members per year, with amortization in place of depreciation.
        WriteScheduleDetailsIntangibleAssetNew(False, False, False, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strFY, "GrossCarryingAmountMember", 0, "")
        WriteScheduleDetailsIntangibleAssetNew(False, False, False, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strFY, "AccumulatedAmortizationAndImpairmentMember", 0, "")
        WriteScheduleDetailsIntangibleAssetNew(False, False, False, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strFY, "CarryingAmountMember", 0, "")
        WriteScheduleDetailsIntangibleAssetNew(False, False, True, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strFY, "GrossCarryingAmountMember", 0, "")
        WriteScheduleDetailsIntangibleAssetNew(False, False, True, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strFY, "AccumulatedAmortizationAndImpairmentMember", 0, "")
        WriteScheduleDetailsIntangibleAssetNew(False, False, True, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strFY, "CarryingAmountMember", 0, "")
        WriteScheduleDetailsIntangibleAssetNew(False, True, False, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strFY, "GrossCarryingAmountMember", 0, "")
        WriteScheduleDetailsIntangibleAssetNew(False, True, False, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strFY, "AccumulatedAmortizationAndImpairmentMember", 0, "")
        WriteScheduleDetailsIntangibleAssetNew(False, True, False, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strFY, "CarryingAmountMember", 0, "")
        WriteScheduleDetailsIntangibleAssetNew(True, False, False, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strFY, "GrossCarryingAmountMember", 0, "")
        WriteScheduleDetailsIntangibleAssetNew(True, False, False, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strFY, "AccumulatedAmortizationAndImpairmentMember", 0, "")
        WriteScheduleDetailsIntangibleAssetNew(True, False, False, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strFY, "CarryingAmountMember", 0, "")
        ' The previous-year intangible calls match the current-year twelve one for one, changing
        ' only the year argument.
        If chkFirstYearOfFiling.Checked = False Then
            '*****************************************************************************
            WriteScheduleDetailsIntangibleAssetNew(False, False, False, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strPreviousYear, "GrossCarryingAmountMember", 0, "")
            WriteScheduleDetailsIntangibleAssetNew(False, False, False, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strPreviousYear, "AccumulatedAmortizationAndImpairmentMember", 0, "")
            WriteScheduleDetailsIntangibleAssetNew(False, False, False, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strPreviousYear, "CarryingAmountMember", 0, "")
            WriteScheduleDetailsIntangibleAssetNew(False, False, True, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strPreviousYear, "GrossCarryingAmountMember", 0, "")
            WriteScheduleDetailsIntangibleAssetNew(False, False, True, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strPreviousYear, "AccumulatedAmortizationAndImpairmentMember", 0, "")
            WriteScheduleDetailsIntangibleAssetNew(False, False, True, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strPreviousYear, "CarryingAmountMember", 0, "")
            WriteScheduleDetailsIntangibleAssetNew(False, True, False, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strPreviousYear, "GrossCarryingAmountMember", 0, "")
            WriteScheduleDetailsIntangibleAssetNew(False, True, False, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strPreviousYear, "AccumulatedAmortizationAndImpairmentMember", 0, "")
            WriteScheduleDetailsIntangibleAssetNew(False, True, False, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strPreviousYear, "CarryingAmountMember", 0, "")
            WriteScheduleDetailsIntangibleAssetNew(True, False, False, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strPreviousYear, "GrossCarryingAmountMember", 0, "")
            WriteScheduleDetailsIntangibleAssetNew(True, False, False, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strPreviousYear, "AccumulatedAmortizationAndImpairmentMember", 0, "")
            WriteScheduleDetailsIntangibleAssetNew(True, False, False, "Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfIntangibleAssetsTable", strPreviousYear, "CarryingAmountMember", 0, "")
            '****************************************************************************
        End If
        '--------------------------------------------------------------------------------
        InsertAddInfoToIntangibleAsset()

        ' The additional-information table takes "UsefulLivesOrAmortizationRatesIntangibleAssets"
        ' as its last argument. The tangible version uses "DepreciationMethodTangibleAssets".
        WriteScheduleDetailsIntangibleAssetAddinfo("Notes - Intangible assets - DisclosureOfAdditionalInformationIntangibleAssets", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfAdditionalInformationIntangibleAssetsTable", strFY, 0, "UsefulLivesOrAmortizationRatesIntangibleAssets")
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsIntangibleAssetAddinfo("Notes - Intangible assets - DisclosureOfAdditionalInformationIntangibleAssets", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfAdditionalInformationIntangibleAssetsTable", strPreviousYear, 0, "UsefulLivesOrAmortizationRatesIntangibleAssets")
        End If

        ' The same table and axis are written twice per year, once with the last argument False
        ' and once with True.
        WriteScheduleDetailsWithOneAxisAndMembers("Notes - Intangible assets - DisclosureOfInformationOnMaterialIndividualIntangibleAssets", "MaterialIndividualIntangibleAssetsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfInformationOnMaterialIndividualIntangibleAssetsTable", strFY, 0, "", False)
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsWithOneAxisAndMembers("Notes - Intangible assets - DisclosureOfInformationOnMaterialIndividualIntangibleAssets", "MaterialIndividualIntangibleAssetsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfInformationOnMaterialIndividualIntangibleAssetsTable", strPreviousYear, 0, "", False)
        End If

        ' Both False calls, current then previous year, are written before both True calls. In the
        ' file, every False output of this table comes first.
        WriteScheduleDetailsWithOneAxisAndMembers("Notes - Intangible assets - DisclosureOfInformationOnMaterialIndividualIntangibleAssets", "MaterialIndividualIntangibleAssetsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfInformationOnMaterialIndividualIntangibleAssetsTable", strFY, 0, "", True)
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsWithOneAxisAndMembers("Notes - Intangible assets - DisclosureOfInformationOnMaterialIndividualIntangibleAssets", "MaterialIndividualIntangibleAssetsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfInformationOnMaterialIndividualIntangibleAssetsTable", strPreviousYear, 0, "", True)
        End If
        '----------------------------------------------------------------------------------------------------
        lblStatus.Text = "Please wait checking and writing [201600] Notes - Related party"
        ' The related-party schedule and its detail table are written on every run. No
        ' applicability lookup applies to this note.
        WriteSchedule("NotesRelatedParty", XWriter, NoteSrNo1, strFactDecimals)
        WriteScheduleDetailsWithoutMember("NotesDetailsOfRelatedPartyFY12", "CategoriesOfRelatedPartiesAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfRelationshipAndTransactionsBetweenRelatedPartiesTable", strFY, -1, "")
        If chkFirstYearOfFiling.Checked = False Then
            WriteScheduleDetailsWithoutMember("NotesDetailsOfRelatedPartyFY12", "CategoriesOfRelatedPartiesAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfRelationshipAndTransactionsBetweenRelatedPartiesTable", strPreviousYear, -1, "")
        End If

        '------------------------------------------------------------------------------------------
        'Investment in associate()
        Dim daIIAD As SqlDataAdapter
        Dim dsIIAD As DataSet
        Dim dtIIAD As DataTable
        ' Investments in associates are written only when intNatureOfReport is 0. The query also
        ' filters on ReportType, so only rows stored for report type 0 are read.
        If intNatureOfReport = 0 Then
            ' A fresh DataSet keeps rows from any earlier run out of this query. The DataTable
            ' created alongside it is replaced after Fill.
            dsIIAD = New DataSet()
            dtIIAD = New DataTable()
            ' CompanyID and ReportType are joined into the SQL text. Only FY is passed as a
            ' parameter.
            StrSql = "Select * From [NotesInvestmentInAssociatesDisclosure]  Where CompanyID = " & intCompanyID.ToString _
                          & " And ReportType = " & intNatureOfReport.ToString & " And FY = @FY"
            daIIAD = New SqlDataAdapter(StrSql, cnTpXBRL)
            daIIAD.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
            daIIAD.Fill(dsIIAD, "NotesInvestmentInAssociatesDisclosure")
            dtIIAD = dsIIAD.Tables("NotesInvestmentInAssociatesDisclosure")
            ' Only row 0 is read, even when several rows match the company, report type and year.
            If dtIIAD.Rows.Count > 0 Then
                ' The explanatory text gates both associate facts. When it is null or empty, the
                ' WhetherInvested fact is skipped too, even if that column holds a value.
                If IIf(IsDBNull(dtIIAD.Rows(0).Item("DisclosureOfInvestmentInAssociatesExplanatory")), "", dtIIAD.Rows(0).Item("DisclosureOfInvestmentInAssociatesExplanatory")) <> "" Then
                    lblStatus.Text = "Please wait checking and writing [202400] Notes - Investments in associates"
                    WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfNotesOnInvestmentInAssociatesExplanatoryTextBlock", dtIIAD.Rows(0).Item("DisclosureOfInvestmentInAssociatesExplanatory"), "", "")
                    ' A null WhetherInvested is passed as an empty string rather than skipped,
                    ' unlike the signatory fields, which skip null or empty values.
                    WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "WhetherCompanyHasInvestedInAssociates", IIf(IsDBNull(dtIIAD.Rows(0).Item("WhetherInvested")), "", dtIIAD.Rows(0).Item("WhetherInvested")), "", "")
                End If
            End If
            ' The associates detail table is written whenever the report type is 0, even if the
            ' explanatory row above was missing or empty. It covers the current year only.
            WriteScheduleDetailsWithoutMember("NotesInvestmentInAssociatesDisclosureFY12", "InvestmentsInAssociatesAxis", XWriter, NoteSrNo1, strFactDecimals, "DescriptionOfInformationOfAssociatesTable", strFY, -1, "")
        End If
        '******************************************************************************
        'New Schedule in The MCA Taxonomy 2012
        'Start Here....
        '----------------------------------------------------------------------------------
        If intNatureOfReport = 0 Then
            ' Joint-venture notes are written only for report type 0, and consolidated-statement
            ' notes only for report type 1. Each covers the current year only.
            lblStatus.Text = "Please wait checking and writing [202500] Notes - Financial reporting of interests in joint ventures"
            WriteSchedule("NotesFinancialReportingofInterestsinJointVenturesFY12", XWriter, NoteSrNo1, strFactDecimals)
            WriteScheduleDetailsWithoutMember("NotesFinancialReportingofInterestsinJointVenturesDiscloserFY12", "InterestsInSignificantJointVenturesAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfInterestsInSignificantJointVenturesTable", strFY, -1, "")
        End If
        '----------------------------------------------------------------------------
        If intNatureOfReport = 1 Then
            lblStatus.Text = "Please wait checking and writing [202600] Notes - Consolidated financial statements"
            ' Consolidated statements use SubsidiariesAxis with
            ' DisclosureOfDetailsOfSubsidiariesTable. The subsidiary-information block further
            ' down uses the same axis with DetailsOfSubsidiariesTable.
            WriteSchedule("NotesConsolidatedFinancialStatementsFY12", XWriter, NoteSrNo1, strFactDecimals)
            WriteScheduleDetailsWithoutMember("NotesConsolidatedFinancialStatementsDiscloserFY12", "SubsidiariesAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfDetailsOfSubsidiariesTable", strFY, -1, "")
        End If
        '***************************************************
        'Start Here Note Subsidiary Balance Sheet Disclural
        '--------------------------------------------------------------------------------
        lblStatus.Text = "Please wait checking and writing [100100] Balance sheet"
        ' The balance sheet schedule is written after all the notes above. Its position within
        ' this sequence is fixed by the order of these calls.
        WriteSchedule("BalanceSheetFY12", XWriter, NoteSrNo1, strFactDecimals)
        'Notes - Subsidiary information
        'Start Here
        '*********************************
        'incude in Balance sheet

        Dim daSIO As SqlDataAdapter
        Dim dsSIO As DataSet
        Dim dtSIO As DataTable
        ' Subsidiary information is read for report type 0 only. Nothing from it is written unless
        ' the table has a row for the company, report type and year.
        If intNatureOfReport = 0 Then
            dsSIO = New DataSet()
            dtSIO = New DataTable()
            ' Same query shape as the associates table: CompanyID and ReportType are in the text
            ' and FY is a parameter.
            StrSql = "Select * From [NotesSubsidiaryInformationOthers]  Where CompanyID = " & intCompanyID.ToString _
                          & " And ReportType = " & intNatureOfReport.ToString & " And FY = @FY"
            daSIO = New SqlDataAdapter(StrSql, cnTpXBRL)
            daSIO.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
            daSIO.Fill(dsSIO, "NotesSubsidiaryInformationOthers")
            dtSIO = dsSIO.Tables("NotesSubsidiaryInformationOthers")
            ' Nothing from this table is written unless a row exists. When several rows match,
            ' only row 0 is read.
            If dtSIO.Rows.Count > 0 Then
                lblStatus.Text = "Please wait checking and writing  [202800] Notes - Subsidiary information"
                ' The explanatory text fact is skipped when its column is null or empty. This does
                ' not affect the flag fact or the exemption fact below.
                If IIf(IsDBNull(dtSIO.Rows(0).Item("DisclosureOfSubsidiary")), "", dtSIO.Rows(0).Item("DisclosureOfSubsidiary")) <> "" Then
                    WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfSubsidiaryInformationExplanatoryTextBlock", dtSIO.Rows(0).Item("DisclosureOfSubsidiary"), "", "")
                End If
                ' strSub is assigned in both Case branches before it is used, so the fact receives
                ' either "true" or "false".
                Dim strSub As String
                If IIf(IsDBNull(dtSIO.Rows(0).Item("CompanySubsidary")), "", dtSIO.Rows(0).Item("CompanySubsidary")) <> "" Then
                    ' The flag is compared in upper case. "TRUE", "1", "YES" and "Y" give "true",
                    ' and any other non-empty text gives "false". For example, "y" gives "true"
                    ' and "No" gives "false", while an empty value writes no fact.
                    Select Case UCase(dtSIO.Rows(0).Item("CompanySubsidary"))
                        Case "TRUE", "1", "YES", "Y"
                            strSub = "true"
                        Case Else
                            strSub = "false"
                    End Select
                    WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "WhetherCompanyHasSubsidiaryCompanies", strSub, "", "")
                End If
                ' The subsidiaries detail table sits inside the row check, so it is skipped when
                ' NotesSubsidiaryInformationOthers has no row.
                WriteScheduleDetailsWithoutMember("NoteSubsidiaryInformationFY12", "SubsidiariesAxis", XWriter, NoteSrNo1, strFactDecimals, "DetailsOfSubsidiariesTable", strFY, -1, "")

                ' The exemption details are written after the subsidiaries detail table, so they
                ' follow it in the file.
                If IIf(IsDBNull(dtSIO.Rows(0).Item("DetailsOfExemption")), "", dtSIO.Rows(0).Item("DetailsOfExemption")) <> "" Then
                    WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "DetailsIfExemptionIsGrantedForStatementUnderSection212", dtSIO.Rows(0).Item("DetailsOfExemption"), "", "")
                End If
            End If
        End If
        '*********************************
        '----
        lblStatus.Text = "Please wait checking and writing [400200] Disclosures - Auditors report"
        ' The auditors' report is written on every run. The opinion table uses the one-axis call
        ' and the auditor details table the no-member call, for the current year only.
        WriteSchedule("DisclosuresAuditorsReport", XWriter, NoteSrNo1, strFactDecimals)
        WriteScheduleDetailsWithOneAxisAndMembers("DetailsAuditorOpinionFY12", "AuditorsQualificationsReservationsOrAdverseRemarksInAuditorsReportAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfAuditorsQualificationsReservationsOrAdverseRemarksInAuditorsReportTable", strFY, 0, "", False)
        'Start Here
        WriteScheduleDetailsWithoutMember("DetailsAuditorFY12", "AuditorsAxis", XWriter, NoteSrNo1, strFactDecimals, "DetailsRegardingAuditorsTable", strFY, -1, "")
        '*********************************************************************
        '               Signatory
        lblStatus.Text = "Please wait checking and writing [400300] Disclosures - Signatories of balance sheet"
        ' Signatory facts are written only for report type 0. Each signatory kind has its own
        ' checkbox on the company form.
        If intNatureOfReport = 0 Then
            ' frmCompanyIndex is read through its default form instance. The checkbox and text
            ' values used here and below are whatever that form shows at this moment, and nothing
            ' here reloads them.
            If frmCompanyIndex.chkDirector.Checked = True Then
                DSDIR = New DataSet()
                DTDIR = New DataTable()
                ' The WHERE clause filters on A.CompanyID. Signatory rows with no matching
                ' Director Details row have null A columns and are dropped, so only directors
                ' present in both tables are written.
                StrSql = "Select FirstName,MiddleName,LastName,Designation,DIN,DateOfSigning  From [Director Details] as A Right Join [Signatory Director] as B  " & _
                            "on A.CompanyID = B.CompanyID And  A.FullName = B.DirectorName  Where A.CompanyID =" & intCompanyID.ToString _
                            & " And B.FY = @FY "
                ' The director adapter uses the join text built above, with @FY bound to B.FY, the
                ' year column of the signatory table.
                DaDIR = New SqlDataAdapter(StrSql, cnTpXBRL)
                DaDIR.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
                DaDIR.Fill(DSDIR, "Director")
                DTDIR = DSDIR.Tables("Director")
                ' Each director gets its own context. The member value is the 1-based row
                ' position, so three rows use members "1", "2" and "3".
                For intCtr = 0 To DTDIR.Rows.Count - 1
                    ' address is reused here as the context id returned by the next call. It is
                    ' cleared first so each director starts from empty, and it is passed as the
                    ' last argument of every fact for that director.
                    address = ""
                    ' The context is created before any field check. A row whose fields are all
                    ' empty still adds a context, but no facts refer to it.
                    CreateContextReferenceDuration(address, XWriter, "DetailsOfDirectorsSigningBalanceSheetTable", "in-ca", "DirectorsSigningBalanceSheetAxis", (intCtr + 1).ToString)
                    ' A DBNull column is turned into "" before the comparison, so both null and
                    ' empty values skip the fact.
                    If IIf(IsDBNull(DTDIR.Rows(intCtr).Item("FirstName")), "", DTDIR.Rows(intCtr).Item("FirstName")) <> "" Then
                        ' After the element name come the current value, a second value slot and
                        ' the context id. The second slot is empty here; the reporting-period
                        ' dates below fill it with the previous-year date.
                        WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "FirstNameOfDirector", DTDIR.Rows(intCtr).Item("FirstName"), "", address)
                    End If
                    If IIf(IsDBNull(DTDIR.Rows(intCtr).Item("MiddleName")), "", DTDIR.Rows(intCtr).Item("MiddleName")) <> "" Then
                        WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "MiddleNameOfDirector", DTDIR.Rows(intCtr).Item("MiddleName"), "", address)
                    End If
                    If IIf(IsDBNull(DTDIR.Rows(intCtr).Item("LastName")), "", DTDIR.Rows(intCtr).Item("LastName")) <> "" Then
                        WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "LastNameOfDirector", DTDIR.Rows(intCtr).Item("LastName"), "", address)
                    End If
                    If IIf(IsDBNull(DTDIR.Rows(intCtr).Item("Designation")), "", DTDIR.Rows(intCtr).Item("Designation")) <> "" Then
                        WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "DesignationOfDirector", DTDIR.Rows(intCtr).Item("Designation"), "", address)
                    End If
                    If IIf(IsDBNull(DTDIR.Rows(intCtr).Item("DIN")), "", DTDIR.Rows(intCtr).Item("DIN")) <> "" Then
                        WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "DirectorIdentificationNumberOfDirector", DTDIR.Rows(intCtr).Item("DIN"), "", address)
                    End If
                    If IIf(IsDBNull(DTDIR.Rows(intCtr).Item("DateOfSigning")), "", DTDIR.Rows(intCtr).Item("DateOfSigning")) <> "" Then
                        WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "DateOfSigningOfBalanceSheetByDirector", DTDIR.Rows(intCtr).Item("DateOfSigning"), "", address)
                    End If
                Next
            End If
            ' The company secretary block is independent of the director block. Either can run
            ' alone, depending on its checkbox.
            If frmCompanyIndex.chkCS.Checked = True Then
                '----------------------------------------------------------------------
                '          Company Secretary
                DSCS = New DataSet()
                DTCS = New DataTable()
                ' The company secretary query reads its own table directly, with no join to
                ' director details, so a secretary row needs no matching director.
                StrSql = "Select NameOfCS,PAN,DateOfSigning  From [Signatory Company Secretary]  Where CompanyID =" & intCompanyID.ToString _
                               & " And FY = @FY "
                DaCS = New SqlDataAdapter(StrSql, cnTpXBRL)
                DaCS.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
                DaCS.Fill(DSCS, "Signatory Company Secretary")
                DTCS = DSCS.Tables("Signatory Company Secretary")
                ' Only the first company-secretary row is used, even if the query returns more.
                ' Its facts are written without a context argument.
                If DTCS.Rows.Count > 0 Then
                    If IIf(IsDBNull(DTCS.Rows(0).Item("NameOfCS")), "", DTCS.Rows(0).Item("NameOfCS")) <> "" Then
                        WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "NameOfCompanySecretary", DTCS.Rows(0).Item("NameOfCS"), "", "")
                    End If
                    If IIf(IsDBNull(DTCS.Rows(0).Item("PAN")), "", DTCS.Rows(0).Item("PAN")) <> "" Then
                        WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "PermanentAccountNumberOfCompanySecretary", DTCS.Rows(0).Item("PAN"), "", "")
                    End If
                    If IIf(IsDBNull(DTCS.Rows(0).Item("DateOfSigning")), "", DTCS.Rows(0).Item("DateOfSigning")) <> "" Then
                        WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "DateOfSigningOfBalanceSheetByCompanySecretary", DTCS.Rows(0).Item("DateOfSigning"), "", "")
                    End If
                End If
            End If
            ' The manager block is the third independent checkbox. All three signatory blocks can
            ' run in one file, each with its own query.
            If frmCompanyIndex.chkManager.Checked = True Then
                '**********************************************************************
                'Manager Signatory
                DSMan = New DataSet()
                DTMan = New DataTable()
                StrSql = "Select FirstName,MiddleName,LastName,PAN ,DateOfSigning From [Signatory Manager]  Where CompanyID =" & intCompanyID.ToString _
                               & " And FY = @FY "
                DaMan = New SqlDataAdapter(StrSql, cnTpXBRL)
                DaMan.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
                DaMan.Fill(DSMan, "Signatory Manager")
                DTMan = DSMan.Tables("Signatory Manager")
                ' Managers follow the director pattern: one context per row, numbered from 1 on
                ' the manager axis.
                For intCtr = 0 To DTMan.Rows.Count - 1
                    address = ""
                    CreateContextReferenceDuration(address, XWriter, "DetailsOfManagerSigningBalanceSheetTable", "in-ca", "ManagerSigningBalanceSheetAxis", (intCtr + 1).ToString)
                    If IIf(IsDBNull(DTMan.Rows(intCtr).Item("FirstName")), "", DTMan.Rows(intCtr).Item("FirstName")) <> "" Then
                        WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "FirstNameOfManager", DTMan.Rows(intCtr).Item("FirstName"), "", address)
                    End If
                    If IIf(IsDBNull(DTMan.Rows(intCtr).Item("MiddleName")), "", DTMan.Rows(intCtr).Item("MiddleName")) <> "" Then
                        ' The source column is MiddleName, but the manager element is
                        ' SecondNameOfManager. The director equivalent is MiddleNameOfDirector.
                        WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "SecondNameOfManager", DTMan.Rows(intCtr).Item("MiddleName"), "", address)
                    End If
                    If IIf(IsDBNull(DTMan.Rows(intCtr).Item("LastName")), "", DTMan.Rows(intCtr).Item("LastName")) <> "" Then
                        WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "LastNameOfManager", DTMan.Rows(intCtr).Item("LastName"), "", address)
                    End If

                    ' PAN is written for managers. The director query has no PAN column and writes
                    ' DIN instead.
                    If IIf(IsDBNull(DTMan.Rows(intCtr).Item("PAN")), "", DTMan.Rows(intCtr).Item("PAN")) <> "" Then
                        WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "PermanentAccountNumberOfManager", DTMan.Rows(intCtr).Item("PAN"), "", address)
                    End If

                    If IIf(IsDBNull(DTMan.Rows(intCtr).Item("DateOfSigning")), "", DTMan.Rows(intCtr).Item("DateOfSigning")) <> "" Then
                        WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "DateOfSigningOfBalanceSheetByManager", DTMan.Rows(intCtr).Item("DateOfSigning"), "", address)
                    End If
                Next
            End If
        End If
        '----
        If intNatureOfReport = 0 Then
            lblStatus.Text = "Please wait checking and writing [400400] Disclosures - Directors report"
            ' Directors' report disclosures are written only for report type 0, and only for the
            ' current year.
            WriteSchedule("DisclosuresDirectorReport", XWriter, NoteSrNo1, strFactDecimals)
            ' The stock option, stock purchase and board-report signatory tables follow the
            ' directors' report schedule. Each is a no-member call for the current year only.
            WriteScheduleDetailsWithoutMember("DisclosuresDirectorReport - DisclosuresRelatingToEmployeeStockOptionSchemeFY12", "CategoriesOfEmployeeStockOptionSchemeAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosuresRelatingToEmployeeStockOptionSchemeTable", strFY, -1, "")
            WriteScheduleDetailsWithoutMember("DisclosuresDirectorReport - DisclosuresRelatingToEmployeeStockPurchaseSchemeFY12", "CategoriesOfEmployeeStockPurchaseSchemeAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosuresRelatingToEmployeeStockPurchaseSchemeTable", strFY, -1, "")
            WriteScheduleDetailsWithoutMember("DisclosuresDirectorReport-DetailsOfDirectorsSigningBoardReport", "DirectorsSigningBoardReportAxis", XWriter, NoteSrNo1, strFactDecimals, "DetailsOfDirectorsSigningBoardReportTable", strFY, -1, "")
        End If
        'Accounting Policies
        Dim drSchedule() As DataRow
        ' DataTable.Select matches ScheduleName without regard to case by default. When the name
        ' appears more than once, only the first row's Applicability is used.
        drSchedule = dt.Select("ScheduleName='DisclosureOfAccountingPoliciesChangesInAccountingPoliciesAndEstimates'")
        ' The length check guards the (0) index on the next statement. Without it, an empty Select
        ' result would raise an index error and send control to ErrHandler.
        If drSchedule.Length > 0 Then

            ' Repeats the Select above and takes the first row, so the result is the same as
            ' drSchedule(0).
            Applicability = dt.Select("ScheduleName='DisclosureOfAccountingPoliciesChangesInAccountingPoliciesAndEstimates'")(0)("Applicability")
            ' The comparison is exact and case-sensitive. Only "Balance sheet" and "Both" write
            ' the schedule, and a missing applicability row writes nothing.
            If Applicability = "Balance sheet" Or Applicability = "Both" Then
                lblStatus.Text = "Please wait checking and writing [200800] Notes - Disclosure of accounting policies, changes in accounting policies and estimates"
                ' Accounting policies have no detail tables. Only the schedule call is made.
                WriteSchedule("NotesChangesInAccountingPolicies", XWriter, NoteSrNo1, strFactDecimals)

            End If
        End If
        '------------------------------------------------------------------------------------------------------------
        'Events Occurring after balance sheet()
        drSchedule = dt.Select("ScheduleName='EventsOccurringAfterBalanceSheetDate'")
        ' Each optional note below follows the same steps: look up the name, guard against no row,
        ' compare the applicability text. Only the ScheduleName text and the writers called
        ' differ.
        If drSchedule.Length > 0 Then
            Applicability = dt.Select("ScheduleName='EventsOccurringAfterBalanceSheetDate'")(0)("Applicability")
            If Applicability = "Balance sheet" Or Applicability = "Both" Then
                lblStatus.Text = "Please wait checking and writing [200900] Notes - Events occurring after balance sheet date"
                WriteSchedule("NotesEventsOccuringAfterBalanceSheetDate", XWriter, NoteSrNo1, strFactDecimals)
            End If
        End If
        '-----------------------------------------------------------------
        'Employee benefits()
        '------------------------------------------------------
        drSchedule = dt.Select("ScheduleName='EmployeeBenefits'")
        If drSchedule.Length > 0 Then
            Applicability = dt.Select("ScheduleName='EmployeeBenefits'")(0)("Applicability")
            If Applicability = "Balance sheet" Or Applicability = "Both" Then
                lblStatus.Text = "Please wait checking and writing [201200] Notes - Employee benefits"
                ' Employee benefits add the defined benefit plans table, current year first, after
                ' the schedule call.
                WriteSchedule("NotesEmployeeBenefits", XWriter, NoteSrNo1, strFactDecimals)
                WriteScheduleDetailsWithOneAxisAndMembers("NotesOfDefinedBenefitPlansFY12", "DefinedBenefitPlansAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfDefinedBenefitPlansTable", strFY, 0, "", False)
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("NotesOfDefinedBenefitPlansFY12", "DefinedBenefitPlansAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfDefinedBenefitPlansTable", strPreviousYear, 0, "", False)
                End If
            End If
        End If
        '----------------Segments----------------------------------------

        drSchedule = dt.Select("ScheduleName='Segments'")
        If drSchedule.Length > 0 Then
            Applicability = dt.Select("ScheduleName='Segments'")(0)("Applicability")
            If Applicability = "Balance sheet" Or Applicability = "Both" Then
                lblStatus.Text = "Please wait checking and writing [201300] Notes - Segments"
                WriteSchedule("NotesSegmentReporting", XWriter, NoteSrNo1, strFactDecimals)
                ' Primary and secondary segments each pass their nature element in the ninth
                ' position. Each is written for the current year before the previous year.
                WriteScheduleDetailsWithOneAxisAndMembers("Notes - Segments - DetailsOfPrimaryReportableSegmentsFY12", "EnterprisesPrimaryReportableSegmentsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfPrimaryReportableSegmentsTable", strFY, 0, "NatureOfPrimaryReportableSegment", False)
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("Notes - Segments - DetailsOfPrimaryReportableSegmentsFY12", "EnterprisesPrimaryReportableSegmentsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfPrimaryReportableSegmentsTable", strPreviousYear, 0, "NatureOfPrimaryReportableSegment", False)
                End If

                WriteScheduleDetailsWithOneAxisAndMembers("Notes - Segments - DetailsOfSecondaryReportableSegmentsFY12", "EnterprisesSecondaryReportableSegmentsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfSecondaryReportableSegmentsTable", strFY, 0, "NatureOfSecondaryReportableSegment", False)
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("Notes - Segments - DetailsOfSecondaryReportableSegmentsFY12", "EnterprisesSecondaryReportableSegmentsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfSecondaryReportableSegmentsTable", strPreviousYear, 0, "NatureOfSecondaryReportableSegment", False)
                End If
                '------------------------------------------
                'Details of Revenue from Customers
                WriteScheduleDetailsWithoutMember("Notes - Segments - DetailsOFRevenueFromCustomersBasedOnCustomerLocationFY12", "GeographicalDisclosureOfRevenueFromCustomersBasedOnCustomerLocationAxis", XWriter, NoteSrNo1, strFactDecimals, "AdditionalGeographicalDisclosureOfRevenueFromCustomersBasedOnCustomerLocationTable", strFY, -1, "")
                ' The two geographical tables use the no-member call: revenue by customer location
                ' first, then assets by location.
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithoutMember("Notes - Segments - DetailsOFRevenueFromCustomersBasedOnCustomerLocationFY12", "GeographicalDisclosureOfRevenueFromCustomersBasedOnCustomerLocationAxis", XWriter, NoteSrNo1, strFactDecimals, "AdditionalGeographicalDisclosureOfRevenueFromCustomersBasedOnCustomerLocationTable", strPreviousYear, -1, "")
                End If

                WriteScheduleDetailsWithoutMember("Notes - Segments - DetailsOfOnAssetsBasedOnLocationOfAssetsFY12", "GeographicalDisclosureOfDetailsOnAssetsBasedOnLocationOfAssetsAxis", XWriter, NoteSrNo1, strFactDecimals, "AdditionalGeographicalDisclosureOfDetailsOnAssetsBasedOnLocationOfAssetsTable", strFY, -1, "")
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithoutMember("Notes - Segments - DetailsOfOnAssetsBasedOnLocationOfAssetsFY12", "GeographicalDisclosureOfDetailsOnAssetsBasedOnLocationOfAssetsAxis", XWriter, NoteSrNo1, strFactDecimals, "AdditionalGeographicalDisclosureOfDetailsOnAssetsBasedOnLocationOfAssetsTable", strPreviousYear, -1, "")
                End If

            End If
        End If
        '-----------------------------------------                
        'Leases
        '(Lessee Disclosure)
        '------------------------------------------
        '-------------
        drSchedule = dt.Select("ScheduleName='Leases'")
        If drSchedule.Length > 0 Then
            Applicability = dt.Select("ScheduleName='Leases'")(0)("Applicability")

            If Applicability = "Balance sheet" Or Applicability = "Both" Then
                lblStatus.Text = "Please wait checking and writing [201400] Notes - Leases"
                WriteSchedule("NotesLeases", XWriter, NoteSrNo1, strFactDecimals)

                ' Lessee finance and operating leases, then lessor finance and operating leases,
                ' all use MaturityAxis with different taxonomy tables.
                WriteScheduleDetailsWithOneAxisAndMembers("Notes - Leases - DetailsOfFinanceLeaseByLesseeFY12", "MaturityAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfMinimumFinanceLeasePaymentsAndPresentValueByLesseeTable", strFY, 0, "", False)
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("Notes - Leases - DetailsOfFinanceLeaseByLesseeFY12", "MaturityAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfMinimumFinanceLeasePaymentsAndPresentValueByLesseeTable", strPreviousYear, 0, "", False)
                End If

                ' The operating-lease tables pass a payments element in the ninth position. The
                ' finance-lease tables pass an empty string there.
                WriteScheduleDetailsWithOneAxisAndMembers("Notes - Leases - DetailsOfOperatingLeaseByLesseeFY12", "MaturityAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfMinimumOperatingLeasePaymentsByLesseeTable", strFY, 0, "MinimumOperatingLeasePaymentsPayable", False)

                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("Notes - Leases - DetailsOfOperatingLeaseByLesseeFY12", "MaturityAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfMinimumOperatingLeasePaymentsByLesseeTable", strPreviousYear, 0, "MinimumOperatingLeasePaymentsPayable", False)
                End If

                'Lessor Disclosure
                WriteScheduleDetailsWithOneAxisAndMembers("Notes - Leases - DetailsOfFinanceLeaseByLessorFY12", "MaturityAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfGrossInvestmentInLeaseAndPresentValueOfMinimumLeasePaymentsReceivableInFinanceLeaseByLessorTable", strFY, 0, "", False)

                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("Notes - Leases - DetailsOfFinanceLeaseByLessorFY12", "MaturityAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfGrossInvestmentInLeaseAndPresentValueOfMinimumLeasePaymentsReceivableInFinanceLeaseByLessorTable", strPreviousYear, 0, "", False)
                End If
                WriteScheduleDetailsWithOneAxisAndMembers("Notes - Leases - DetailsOfFutureMinimumLeasePaymentsReceivableUnderNonCancellableOperatingLeasesByLessFY12", "MaturityAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfFutureMinimumLeasePaymentsReceivableUnderNonCancellableOperatingLeasesByLessorTable", strFY, 0, "MinimumOperatingLeasePaymentsReceivable", False)

                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("Notes - Leases - DetailsOfFutureMinimumLeasePaymentsReceivableUnderNonCancellableOperatingLeasesByLessFY12", "MaturityAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfFutureMinimumLeasePaymentsReceivableUnderNonCancellableOperatingLeasesByLessorTable", strPreviousYear, 0, "MinimumOperatingLeasePaymentsReceivable", False)
                End If
            End If
        End If
        '-------------
        'Impairment
        drSchedule = dt.Select("ScheduleName='Impairment'")
        If drSchedule.Length > 0 Then
            Applicability = dt.Select("ScheduleName='Impairment'")(0)("Applicability")
            If Applicability = "Balance sheet" Or Applicability = "Both" Then
                lblStatus.Text = "Please wait checking and writing [201500] Notes - Impairment"
                ' After the schedule call, impairment writes three detail tables: loss and
                ' reversal, the primary segment format, and loss recognised or reversed, each per
                ' year.
                WriteSchedule("NotesImpairmentAssets", XWriter, NoteSrNo1, strFactDecimals)
                WriteScheduleDetailsWithOneAxisAndMembers("DetailsOfImpairmentLossAndReversalOfImpairmentLossFY12", "ClassesOfAssetsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfImpairmentLossAndReversalOfImpairmentLossTable", strFY, 0, "", False)
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("DetailsOfImpairmentLossAndReversalOfImpairmentLossFY12", "ClassesOfAssetsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfImpairmentLossAndReversalOfImpairmentLossTable", strPreviousYear, 0, "", False)
                End If
                WriteScheduleDetailsWithOneAxisAndMembers("DetailsOfImpairmentOfAssetsInPrimarySegmentDisclosureFormatFY12", "PrimaryReportableSegmentsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfImpairmentOfAssetsInPrimarySegmentDisclosureFormatTable", strFY, 0, "", False)
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("DetailsOfImpairmentOfAssetsInPrimarySegmentDisclosureFormatFY12", "PrimaryReportableSegmentsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfImpairmentOfAssetsInPrimarySegmentDisclosureFormatTable", strPreviousYear, 0, "", False)
                End If
                WriteScheduleDetailsOfImpairmentLossRecognisedOrReversed("DetailsOfImpairmentLossRecognisedOrReversedFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfImpairmentLossRecognisedOrReversedTable", strFY, 0, "")
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsOfImpairmentLossRecognisedOrReversed("DetailsOfImpairmentLossRecognisedOrReversedFY12", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfImpairmentLossRecognisedOrReversedTable", strPreviousYear, 0, "")
                End If
            End If
        End If
        '-----------------------------
        'Government grant
        '----
        drSchedule = dt.Select("ScheduleName='GovernmentGrants'")
        If drSchedule.Length > 0 Then
            Applicability = dt.Select("ScheduleName='GovernmentGrants'")(0)("Applicability")
            If Applicability = "Balance sheet" Or Applicability = "Both" Then
                lblStatus.Text = "Please wait checking and writing [201700] Notes - Government grants"
                ' Government grants, borrowing cost and income taxes are schedule-only notes, each
                ' gated by its own applicability row.
                WriteSchedule("NotesGovernmentGrantAndSubsidies", XWriter, NoteSrNo1, strFactDecimals)
            End If
        End If
        ''''-----------
        'Borrowing cost
        '------------------------------------------------------
        drSchedule = dt.Select("ScheduleName='BorrowingCost'")
        If drSchedule.Length > 0 Then
            Applicability = dt.Select("ScheduleName='BorrowingCost'")(0)("Applicability")
            If Applicability = "Balance sheet" Or Applicability = "Both" Then
                lblStatus.Text = "Please wait checking and writing [201800] Notes - Borrowing cost"
                WriteSchedule("NotesBorrowingCostFY12", XWriter, NoteSrNo1, strFactDecimals)
            End If
        End If
        '--------------------------
        'IncomeTaxes 
        '----------------------------------------------------------------------------------
        '-----------
        drSchedule = dt.Select("ScheduleName='IncomeTaxes'")
        If drSchedule.Length > 0 Then
            Applicability = dt.Select("ScheduleName='IncomeTaxes'")(0)("Applicability")
            If Applicability = "Balance sheet" Or Applicability = "Both" Then
                lblStatus.Text = "Please wait checking and writing [201900] Notes - Income taxes"
                WriteSchedule("NotesProvisionsAndContingencies", XWriter, NoteSrNo1, strFactDecimals)
            End If
        End If
        '------------------
        'Disconntinued operation
        drSchedule = dt.Select("ScheduleName='DiscontinuingOperations'")
        If drSchedule.Length > 0 Then
            Applicability = dt.Select("ScheduleName='DiscontinuingOperations'")(0)("Applicability")
            If Applicability = "Balance sheet" Or Applicability = "Both" Then
                lblStatus.Text = "Please wait checking and writing [202000] Notes - Discontinuing operations"
                ' Discontinuing operations add one no-member detail table for each year after the
                ' schedule call.
                WriteSchedule("NotesDiscontinuingOperations", XWriter, NoteSrNo1, strFactDecimals)
                '-----------------------------------------
                WriteScheduleDetailsWithoutMember("NotesDODiscloserFY12", "DisclosureOfDiscontinuedOperationsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfDiscontinuedOperationsTable", strFY, -1, "")
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithoutMember("NotesDODiscloserFY12", "DisclosureOfDiscontinuedOperationsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfDiscontinuedOperationsTable", strPreviousYear, -1, "")
                End If
            End If
        End If
        '------------------------------------------------------------------------------------
        drSchedule = dt.Select("ScheduleName='OtherProvisionsContingentLiabilitiesAndContingentAssets'")
        If drSchedule.Length > 0 Then
            Applicability = dt.Select("ScheduleName='OtherProvisionsContingentLiabilitiesAndContingentAssets'")(0)("Applicability")
            If Applicability = "Balance sheet" Or Applicability = "Both" Then
                lblStatus.Text = "Please wait checking and writing [202100] Notes - Other provisions, contingent liabilities and contingent assets"
                ' Other provisions and contingent liabilities are written as two one-axis tables.
                ' Each is written for the current year and then, unless this is a first filing,
                ' the previous year.
                WriteSchedule("NotesOtherProvisionsContingentLiabilitiesandContingentAssetsFY12", XWriter, NoteSrNo1, strFactDecimals)

                'Other provisions
                WriteScheduleDetailsWithOneAxisAndMembers("NotesOtherProvisionDiscloserFY12", "ClassesOfOtherProvisionsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfOtherProvisionsTable", strFY, 0, "", False)
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("NotesOtherProvisionDiscloserFY12", "ClassesOfOtherProvisionsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfOtherProvisionsTable", strPreviousYear, 0, "", False)
                End If
                'Other Contingent liability
                WriteScheduleDetailsWithOneAxisAndMembers("NotesOtherProvisionContingentLiabilitiesFY12", "ClassesOfContingentLiabilitiesAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfContingentLiabilitiesTable", strFY, 0, "", False)
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("NotesOtherProvisionContingentLiabilitiesFY12", "ClassesOfContingentLiabilitiesAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfContingentLiabilitiesTable", strPreviousYear, 0, "", False)
                End If
            End If
        End If
        '-----------------------------------------------------------------Start 2014
        'New Code for Taxonomy
        '------------------------
        If intNatureOfReport = 0 Then
            ' Amalgamation needs both report type 0 and an applicability of "Balance sheet" or
            ' "Both". Its detail table covers only the current year.
            drSchedule = dt.Select("ScheduleName='Amalgamation'")
            If drSchedule.Length > 0 Then
                Applicability = dt.Select("ScheduleName='Amalgamation'")(0)("Applicability")
                If Applicability = "Balance sheet" Or Applicability = "Both" Then

                    lblStatus.Text = "Please wait checking and writing [202300] Notes - Amalgamation"
                    WriteSchedule("NotesAmalgamationFY12", XWriter, NoteSrNo1, strFactDecimals)
                    WriteScheduleDetailsWithoutMember("NotesAmalgamationDiscloserFY12", "AmalgamationsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfAmalgamationsTable", strFY, -1, "")
                End If
            End If
        End If
        ' This applicability-driven note is separate from the cash flow statement near the top,
        ' which depends only on the combo text.
        drSchedule = dt.Select("ScheduleName='CashFlowStatements'")
        '------------------------------------------------------------------------------------
        If drSchedule.Length > 0 Then
            Applicability = dt.Select("ScheduleName='CashFlowStatements'")(0)("Applicability")
            If Applicability = "Balance sheet" Or Applicability = "Both" Then
                lblStatus.Text = "Please wait checking and writing [202700] Notes - Cash flow statements"
                WriteSchedule("NotesCashFlowStatementAndBalance", XWriter, NoteSrNo1, strFactDecimals)

            End If
        End If
        drSchedule = dt.Select("ScheduleName='ConstructionContracts'")
        '------------------------------------------------------------------------------------
        If drSchedule.Length > 0 Then
            Applicability = dt.Select("ScheduleName='ConstructionContracts'")(0)("Applicability")
            If Applicability = "Balance sheet" Or Applicability = "Both" Then
                lblStatus.Text = "Please wait checking and writing [300200] Notes - Construction contracts"
                ' Construction contracts is a schedule-only note, gated only by its applicability
                ' row.
                WriteSchedule("NotesConstructionContractsFY12", XWriter, NoteSrNo1, strFactDecimals)
            End If
        End If
        '-------------------------------------------------------------------------------------------------------
        ''''----------Notes - Earnings per share
        '------------------------------------------------
        drSchedule = dt.Select("ScheduleName='EarningsPerShare'")
        If drSchedule.Length > 0 Then
            Applicability = dt.Select("ScheduleName='EarningsPerShare'")(0)("Applicability")
            If Applicability = "Balance sheet" Or Applicability = "Both" Then
                lblStatus.Text = "Please wait checking and writing [300300] Notes - Earnings per share"
                ' Earnings per share is also schedule-only here, with no detail tables.
                WriteSchedule("NotesEarningPerShare", XWriter, NoteSrNo1, strFactDecimals)
            End If
        End If
        '-------------------------------------------
        drSchedule = dt.Select("ScheduleName='EmployeeSharebasedPayments'")

        If drSchedule.Length > 0 Then
            Applicability = dt.Select("ScheduleName='EmployeeSharebasedPayments'")(0)("Applicability")
            If Applicability = "Balance sheet" Or Applicability = "Both" Then
                lblStatus.Text = "Please wait checking and writing [300400] Notes - Employee share-based payments"
                ' Employee share-based payments write three detail tables: terms and conditions,
                ' option numbers with exercise prices, and remaining contractual life. Each is
                ' written per year.
                WriteSchedule("NotesEmployeeSharebasedPaymentsFY12", XWriter, NoteSrNo1, strFactDecimals)
                'Types Of plan 
                WriteScheduleDetailsWithoutMember("DisclosureOfTermsAndConditionsFY12", "TypesOfEmployeeSharebasedPaymentArrangementsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTermsAndConditionsOfEmployeeSharebasedPaymentArrangementTable", strFY, -1, "")
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithoutMember("DisclosureOfTermsAndConditionsFY12", "TypesOfEmployeeSharebasedPaymentArrangementsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfTermsAndConditionsOfEmployeeSharebasedPaymentArrangementTable", strPreviousYear, -1, "")
                End If

                '-------------------------------------------------------------------------------------------------------------------------
                WriteScheduleDetailsWithOneAxisAndMembers("DisclosureOfNumberAndWeightedAverageExerciseFY12", "GroupsOfStockOptionsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfNumberAndWeightedAverageExercisePricesOfStockOptionsTable", strFY, 0, "", False)
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithOneAxisAndMembers("DisclosureOfNumberAndWeightedAverageExerciseFY12", "GroupsOfStockOptionsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfNumberAndWeightedAverageExercisePricesOfStockOptionsTable", strPreviousYear, 0, "", False)
                End If
                WriteScheduleDetailsWithoutMember("DisclosureOfNumberAndWeightedAverageRemainingContractualLifeFY12", "RangesOfExercisePricesForOutstandingStockOptionsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfNumberAndWeightedAverageRemainingContractualLifeOfOutstandingStockOptionsTable", strFY, -1, "")
                If chkFirstYearOfFiling.Checked = False Then
                    WriteScheduleDetailsWithoutMember("DisclosureOfNumberAndWeightedAverageRemainingContractualLifeFY12", "RangesOfExercisePricesForOutstandingStockOptionsAxis", XWriter, NoteSrNo1, strFactDecimals, "DisclosureOfNumberAndWeightedAverageRemainingContractualLifeOfOutstandingStockOptionsTable", strPreviousYear, -1, "")
                End If
                '-------------------------------------------------------------------------------------------
            End If

        End If
        '--------------------------------------------------------------------------------------------------------------------------------
        drSchedule = dt.Select("ScheduleName='DisclosuresPertainingToRealEstateEnterprises'")
        If drSchedule.Length > 0 Then
            Applicability = dt.Select("ScheduleName='DisclosuresPertainingToRealEstateEnterprises'")(0)("Applicability")
            If Applicability = "Balance sheet" Or Applicability = "Both" Then
                lblStatus.Text = "Please wait checking and writing [300800] Notes - Disclosures pertaining to real estate enterprises"
                WriteSchedule("NotesDisclosurespertainingtorealestateFY12", XWriter, NoteSrNo1, strFactDecimals)
            End If
        End If
        '--------------------------------------------------------------------------------------------------------------------------------
        drSchedule = dt.Select("ScheduleName='FinancialInstruments'")
        If drSchedule.Length > 0 Then
            Applicability = dt.Select("ScheduleName='FinancialInstruments'")(0)("Applicability")
            If Applicability = "Balance sheet" Or Applicability = "Both" Then
                lblStatus.Text = "Please wait checking and writing [300900] Notes - Financial instruments"
                ' Financial instruments is the last note gated by applicability. The general
                ' company facts follow.
                WriteSchedule("NotesFinancialinstrumentsFY12", XWriter, NoteSrNo1, strFactDecimals)
            End If
        End If
        '****************************************************
        'Added in FY 2012-13
        'All element Id are change in FY 12
        '-----------------------------------------------...........
        '---------------------------------------------------------------------------------------------------
        lblStatus.Text = "Please wait checking and writing [400100] Disclosure of general information about company"
        If frmCompanyIndex.txtCompanyName.Text <> "" Then
            ' The same company name text also formed the suggested file name. A blank name writes
            ' no NameOfCompany fact.
            WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "NameOfCompany", frmCompanyIndex.txtCompanyName.Text, "", "")
        End If
        If frmCompanyIndex.txtCorporateID.Text <> "" Then
            WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "CorporateIdentityNumber", frmCompanyIndex.txtCorporateID.Text, "", "")
        End If
        If frmCompanyIndex.txtPAN.Text <> "" Then
            WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "PermanentAccountNumberOfEntity", frmCompanyIndex.txtPAN.Text, "", "")
        End If

        ' Joins the non-empty parts with ", ". For example, "12 Main Rd" with city "Pune", PIN
        ' "411001" and a state becomes "12 Main Rd, Pune, 411001, <state>". When the street text
        ' is empty, the result starts with ", ".
        address = frmCompanyIndex.txtAddress.Text
        ' address held a signatory context id earlier. It is rebuilt here from the form before
        ' being used as the registered office address.
        If frmCompanyIndex.txtCity.Text <> "" Then
            address = address & ", " & frmCompanyIndex.txtCity.Text
        End If
        If frmCompanyIndex.txtPIN.Text <> "" Then
            address = address & ", " & frmCompanyIndex.txtPIN.Text
        End If
        If frmCompanyIndex.cboState.Text <> "" Then
            address = address & ", " & frmCompanyIndex.cboState.Text
        End If
        ' address is empty here only when the street, city, PIN and state fields are all empty,
        ' and then no address fact is written.
        If address <> "" Then
            WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "AddressOfRegisteredOfficeOfCompany", address, "", "")
        End If
        If frmCompanyIndex.txtTypeOfIndustry.Text <> "" Then
            WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "TypeOfIndustry", frmCompanyIndex.txtTypeOfIndustry.Text, "", "")
        End If
        ' The board meeting date is written only for report type 0.
        If intNatureOfReport = 0 Then
            ' IsDate guards the masked box. Partly filled or blank text fails the check and writes
            ' no fact.
            If IsDate(frmCompanyIndex.mskDateOfBoardMeeting.Text) Then
                ' The date is written as the text shown in the masked box, not reformatted here.
                WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "DateOfBoardMeetingWhenFinalAccountsWereApproved", frmCompanyIndex.mskDateOfBoardMeeting.Text, "", "")
            End If
        End If
        If frmCompanyIndex.txtPeriodCovered.Text <> "" Then
            WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "PeriodCoveredByFinancialStatements", frmCompanyIndex.txtPeriodCovered.Text, "", "")
        End If
        ' Only the current-year start date is tested with IsDate. The previous-year text is passed
        ' as the form shows it.
        If IsDate(frmCompanyIndex.mskStartDate.Text) Then
            ' The previous-year start date is passed only when this is not the first filing. A
            ' first filing passes an empty previous-year value.
            If chkFirstYearOfFiling.Checked = True Then
                WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "DateOfStartOfReportingPeriod", frmCompanyIndex.mskStartDate.Text, "", "")
            Else
                ' The sixth argument carries the previous-year start date. The end date below uses
                ' the same layout, with mskEndDatePY.
                WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "DateOfStartOfReportingPeriod", frmCompanyIndex.mskStartDate.Text, frmCompanyIndex.mskStartDatePY.Text, "")
            End If
        End If
        If IsDate(frmCompanyIndex.mskEndDate.Text) Then
            If chkFirstYearOfFiling.Checked = True Then
                WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "DateOfEndOfReportingPeriod", frmCompanyIndex.mskEndDate.Text, "", "")
            Else
                WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "DateOfEndOfReportingPeriod", frmCompanyIndex.mskEndDate.Text, frmCompanyIndex.mskEndDatePY.Text, "")
            End If
        End If
        ' The nature-of-report text is written as shown on the form. The numeric intNatureOfReport
        ' is what chooses the sections above.
        If frmCompanyIndex.cboNatureOfReport.Text <> "" Then
            WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "NatureOfReportStandaloneConsolidated", frmCompanyIndex.cboNatureOfReport.Text, "", "")
        End If

        ' ContentOfReport is always written with the fixed text "Balance Sheet", whatever the form
        ' holds.
        WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "ContentOfReport", "Balance Sheet", "", "")

        If frmCompanyIndex.txtCurrency.Text <> "" Then
            WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "DescriptionOfPresentationCurrency", frmCompanyIndex.txtCurrency.Text, "", "")
        End If

        ' The rounding level is written as its display text. The decimals value used on every fact
        ' above was derived from this same combo.
        If frmCompanyIndex.cboLevelOfRounding.Text <> "" Then
            WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "LevelOfRoundingUsedInFinancialStatements", frmCompanyIndex.cboLevelOfRounding.Text, "", "")
        End If
        If frmCompanyIndex.cboCashFlowStatement.Text <> "" Then
            ' This combo text also chose between the direct and indirect cash flow statements near
            ' the top of the handler.
            WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "TypeOfCashFlowStatement", frmCompanyIndex.cboCashFlowStatement.Text, "", "")
        End If
        If intNatureOfReport = 0 Then
            ' The SRN of Form 66 is written only for report type 0, and only when its text box is
            ' not empty.
            If frmCompanyIndex.txtSRN66.Text <> "" Then
                WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "SRNOfForm66", frmCompanyIndex.txtSRN66.Text, "", "")
            End If

            ' The from and till dates are tested separately, so either can be written without the
            ' other.
            If IsDate(frmCompanyIndex.mskRegMemClosedFrom.Text) Then
                WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "DateFromWhichRegisterOfMembersRemainedClosed", frmCompanyIndex.mskRegMemClosedFrom.Text, "", "")
            End If

            If IsDate(frmCompanyIndex.mskRegMemClosedTo.Text) Then
                WriteTaxonomyElement(XWriter, NoteSrNo1, strFactDecimals, "DateTillWhichRegisterOfMembersRemainedClosed", frmCompanyIndex.mskRegMemClosedTo.Text, "", "")
            End If
        End If
        '------------------------------------------------------------------------
        lblStatus.Text = "Please wait checking and writing FootNotes Of All Schedules"
        Dim cb As New SqlCommandBuilder
        ' The command builder generates insert, update and delete commands from the adapter's
        ' SELECT. Update and delete commands need the SELECT to return a primary key or unique
        ' column.
        cb = New SqlCommandBuilder(daElementTaging)
        ' Saves this run's tagging rows before footnotes are collected, so the database holds them
        ' by the time the next call runs.
        daElementTaging.Update(dtElementTaging)
        ' Footnotes are written after every fact and before the document ends, so they sit at the
        ' close of the root element.
        CollectAndWriteFootNotes(XWriter, True, False)
        ' WriteEndDocument closes every element still open, including the root, so no explicit end
        ' call for the root is needed.
        XWriter.WriteEndDocument()
        ' Flush pushes any buffered XML, including the closing tags from WriteEndDocument, to the
        ' file stream.
        XWriter.Flush()
        ' Close releases the file. Until then the saved document may be incomplete on disk.
        XWriter.Close()
        ' The completion text and message are reached only on the success path. The error handler
        ' skips both.
        lblStatus.Text = "File Writing Completed"
        MsgBox("XBRL Instance Document for Balance Sheet Created Successfully", vbInformation)
        ' Exit Sub keeps a successful run from falling through into ErrHandler.
        Exit Sub
ErrHandler:
        ' The writer is closed only if it was created, so an error before the save dialog does not
        ' touch any file.
        If XWriter IsNot Nothing Then XWriter.Close()
        ' Only the description and the handler name are logged. The user gets no error message
        ' from this handler.
        Errors.LogError(Err.Description, "btnGenerateBalanceSheet_Click")
        ' Resume clears the error state and continues at L1, which ends the handler.
        Resume L1
' L1 is the single exit point after an error.
L1:
    End Sub
End Class
