' Shows an income statement as a FarPoint sheet and lets the user fill, edit, save, delete,
' annotate and validate it, with element rows in column 0 and amounts in columns 1 and 2 (current
' and previous year). On load, each column 0 cell keeps its raw element text in its Tag and
' displays a label with the same indent, a mandatory marker and a yellow highlight for the
' searched element; saved data is then loaded into the sheet. The blnDataChange field links the
' handlers: editing, blanking and footnote changes set it, a successful save clears it, and
' closing uses it to offer a save and to cancel the close if the save fails. Fill from schedules
' overwrites thirteen fixed rows with amounts read from two schedule tables, and delete removes
' the saved rows for the company, year and report type. Row numbers are hard-coded in the double
' click and fill handlers, so they must match the sheet layout.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports FarPoint.Win.Spread
Imports Microsoft.Office.Interop.Excel

Public Class frmIncomeStatementMain

    ''' <summary>
    ''' Set by editor changes, Delete/Escape blanking and footnote Ok/Clear. Schedule fill does not
    ''' set it.
    ''' </summary>
    Dim blnDataChange As Boolean

    ''' <summary>
    ''' The form is made an MDI child of the default instance of frmMainForm, so it opens inside the
    ''' main window.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.MdiParent = frmMainForm
    End Sub

    Private Sub sprIncomeStatement_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprIncomeStatement.CellDoubleClick
        ' Column 0 holds element labels, so a double click there opens the schedule form that
        ' feeds the row; any other column passes the clicked cell to LoadExcelData.
        If e.Column = 0 Then
            'Update Any Form opened on Double Clicking Element on Income Statement Form
            Select Case e.Row
                ' These nine rows are the ones btnFillFromSchedules fills from the
                ' NotesSubclassificationAndNotesOnIncomeAndExpensesFY12 table; if the layout
                ' changes, this list and the fill blocks must change together.
                Case 3, 4, 5, 15, 21, 22, 28, 29, 38
                    frmNotesSubClassificationIncomeExpense.Show()
                    frmNotesSubClassificationIncomeExpense.BringToFront()
                ' These are rows that btnFillFromSchedules reads from
                ' AdditionalDetailsIncomeStatement.
                Case 20, 32, 33, 35
                    frmAdditionalDetIncomeTaxStmt.Show()
                    frmAdditionalDetIncomeTaxStmt.BringToFront()
            End Select


        Else
            'Update RefTo Form open as on Structure
            XBRLCostAudit.LoadExcelData(sprIncomeStatement_Sheet1, e.Row, e.Column)
        End If
    End Sub

    Private Sub sprIncomeStatement_EnterCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EnterCellEventArgs) Handles sprIncomeStatement.EnterCell
        ' Row -1 is skipped because there is no sheet row whose tag could be read.
        If e.Row = -1 Then Exit Sub
        Dim strElementName As String = ""
        ' The Tag was set by the load loop to the element text with its leading spaces; trimming
        ' gives the bare element name that the rule and definition lookups take.
        strElementName = sprIncomeStatement_Sheet1.Cells(e.Row, 0).Tag.Trim
        ' Display The rule as per the selected Element
        If strElementName <> "" Then
            txtRule.Text = LoadRule(strElementName, False)
            txtDefination.Text = LoadLabelDefination(strElementName, False)
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        On Error GoTo ErrPart
        ' The parentheses make VB pass the sheet as an expression, so even a ByRef parameter
        ' cannot replace the form's sheet variable. The table name here is the same one
        ' btnDelete_Click deletes from.
        SaveVerticleSpreadDetails((sprIncomeStatement_Sheet1), "IncomeStatementMain")

        ' The flag is cleared only when blnSaved reports that the data was saved.
        If blnSaved Then blnDataChange = False

        ' The message follows blnSaved alone; an exception skips both messages and goes to
        ' ErrPart.
        If blnSaved Then
            MsgBox("Saved Successfully")
        Else
            MsgBox("Data Not Saved")
        End If

ExitPart:
        Exit Sub
ErrPart:
        ' On error a message box is shown and the failure is logged.
        MsgBox("Data Not Saved", MsgBoxStyle.Critical)
        LogError(Err.Description, "frmIncomeStatementMain _ btnSave_Click")
        ' Resume ExitPart clears the error and leaves by the normal exit, with blnDataChange still
        ' set, so the closing handler treats the save as failed.
        Resume ExitPart

    End Sub

    ''' <summary>
    ''' Loads the saved rows of IncomeStatementMain into the sheet, then shows lblFillFrom only when
    ''' blnLoadFromSave is set after that call. Errors are only logged and no message is shown.
    ''' </summary>
    Private Sub LoadIncomeStatement()
        On Error GoTo ErrPart

        LoadVerticleSpreadDetails((sprIncomeStatement_Sheet1), "IncomeStatementMain") 'Calling function to load Excel data

        If blnLoadFromSave Then
            lblFillFrom.Visible = True
        Else
            lblFillFrom.Visible = False
        End If

ExitPart:
        Exit Sub

ErrPart:
        LogError(Err.Description, "frmIncomeStatementMain _ LoadIncomeStatement")
        Resume ExitPart

    End Sub

    Private Sub frmIncomeStatementMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Save is disabled when the form is open elsewhere or the load failed, so no save is
        ' offered in those cases, even with unsaved changes.
        If blnDataChange And btnSave.Enabled Then
            If MsgBox("Do you want to Save the Changes Made in " & Me.Text & "?", vbQuestion + vbYesNo) = vbYes Then
                ' The FormClosingEventArgs is passed on as plain EventArgs. The close is
                ' cancelled if the save fails.
                btnSave_Click(sender, e) 'Save data
                ' btnSave_Click clears blnDataChange only on a successful save, so a flag still
                ' set here means the save failed and the form stays open.
                If blnDataChange Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If

        ' This runs whenever the close is not cancelled, including when the user answers No, and
        ' releases the status that setFormStatus registered in the load handler.
        deleteFormStatus(Me.Name)
    End Sub

    Private Sub frmIncomeStatementMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error GoTo ErrPart

        Dim i As Integer
        Dim intRow As Integer = -1
        frmMainForm.pnlMain.Visible = True

        Me.BackColor = System.Drawing.Color.FromArgb(intRed, intGreen, intBlue)
        LockFormulaFields(sprIncomeStatement, 1, 2)

        Dim strTempText As String
        Dim strSpaces As String
        Dim j As Integer

        strSpaces = ""

        ' Only rows up to NonEmptyRowCount are processed. The inner loop counts leading spaces:
        ' for "   OtherIncome" it stops at index 3, giving three spaces, and the displayed label
        ' gets that same indent.
        For i = 0 To sprIncomeStatement_Sheet1.NonEmptyRowCount - 1
            strSpaces = ""
            strTempText = sprIncomeStatement_Sheet1.Cells(i, 0).Text 'Getting Element Name from sheet
            For j = 0 To strTempText.Length - 1
                If strTempText.Substring(j, 1) = " " Then
                    strSpaces = strSpaces & " "
                Else
                    Exit For
                End If
            Next

            ' The untrimmed text is kept in the Tag because column 0 text is replaced by the label
            ' below; later handlers read the element name from the Tag.
            sprIncomeStatement_Sheet1.Cells(i, 0).Tag = strTempText

            ' Coloring Element If Searched element is in Find Replace Form
            If strSearchedElement = strTempText.Trim Then
                sprIncomeStatement_Sheet1.Cells(i, 0).BackColor = Color.Yellow
                intRow = i
            End If

            sprIncomeStatement_Sheet1.Cells(i, 0).Text = GetLabel(strTempText.Trim, strSpaces) 'Gettting Element's Label for displaying

            ' A row is marked mandatory when dtMandatory holds any row with that ElementName; the
            ' marker is appended after the label.
            If dtMandatory.Select("ElementName ='" & strTempText.Trim & "'").Length > 0 Then
                sprIncomeStatement_Sheet1.Cells(i, 0).Text = sprIncomeStatement_Sheet1.Cells(i, 0).Text & " -  (Mandatory)"
            End If
        Next

        ' Only values 0 and 1 change the title; any other value leaves it as designed.
        If intNatureOfReport = 0 Then 'Standalone
            lblIncomeStatement.Text = lblIncomeStatement.Text & " : Standalone "
        ElseIf intNatureOfReport = 1 Then 'Consolidated
            lblIncomeStatement.Text = lblIncomeStatement.Text & " : Consolidated "
        End If

        LoadIncomeStatement() 'Calling function to retrun data from databse in spread sheet

        ' The searched row's amount cell in column 1 is made active, after the saved data has been
        ' loaded.
        If intRow <> -1 Then
            sprIncomeStatement_Sheet1.SetActiveCell(intRow, 1)
        End If

        'Allow Single Form at a time
        If GetFormStatus(Me.Name) Then
            btnSave.Enabled = False
            btnDelete.Enabled = False
            lblstatus.Visible = True
            lblstatus.ForeColor = Color.Red
            lblstatus.Text = "This form is already open in " & UserCompName
        Else
            setFormStatus(Me.Name, Me)
            lblstatus.Visible = False
        End If


ExitPart:
        Exit Sub
' Save and delete are disabled on any load error, so a sheet left half loaded cannot be saved or
' deleted from this form.
ErrPart:
        LogError(Err.Description, "frmIncomeStatementMain_Load")
        btnSave.Enabled = False
        btnDelete.Enabled = False
        Resume ExitPart
    End Sub

    Private Sub btnPreviewPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewPrint.Click
        ' The title is Me.Text followed directly by "For F.Y." and strFY, with no space added
        ' between them.
        PrintSpreadSheet(sprIncomeStatement, Me.Text & "For F.Y." & strFY, "GalreRen XBRL")
    End Sub

    Private Sub InsertFootNoteForElementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertFootNoteForElementToolStripMenuItem.Click
        ' Column 0 holds labels, so footnotes are only taken on amount cells.
        If sprIncomeStatement_Sheet1.ActiveColumnIndex = 0 Then Exit Sub
        grpFootNote.Visible = True
        grpFootNote.BringToFront()

        lblElementName.Text = sprIncomeStatement_Sheet1.Cells(sprIncomeStatement_Sheet1.ActiveRowIndex, 0).Tag.trim

        ' Column 1 maps to the current year and column 2 to the previous year; for any other
        ' column the year label keeps its earlier text.
        If sprIncomeStatement_Sheet1.ActiveColumnIndex = 1 Then
            lblFootNoteFY.Text = strFY 'Current Financial Year
        ElseIf sprIncomeStatement_Sheet1.ActiveColumnIndex = 2 Then
            lblFootNoteFY.Text = strPreviousYear 'Previous Financial Year
        End If

        ' The box is prefilled with the cell's existing note, so Ok with no edit writes the same
        ' note back.
        txtFootNote.Text = sprIncomeStatement_Sheet1.Cells(sprIncomeStatement_Sheet1.ActiveRowIndex, sprIncomeStatement_Sheet1.ActiveColumnIndex).Note
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The note goes to whichever cell is active when Ok is clicked.
        sprIncomeStatement_Sheet1.Cells(sprIncomeStatement_Sheet1.ActiveRowIndex, sprIncomeStatement_Sheet1.ActiveColumnIndex).Note = txtFootNote.Text 'Setting Foot Note for the cell in the sheet
        grpFootNote.Visible = False

        blnDataChange = True
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clearing sets an empty note on the active cell and counts as a change, like Ok.
        sprIncomeStatement_Sheet1.Cells(sprIncomeStatement_Sheet1.ActiveRowIndex, sprIncomeStatement_Sheet1.ActiveColumnIndex).Note = ""
        grpFootNote.Visible = False

        blnDataChange = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel only hides the box; the note and blnDataChange are left as they were.
        grpFootNote.Visible = False
    End Sub

    Private Sub btnFillFromSchedules_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFillFromSchedules.Click
        ' Each block below queries one element for the current year and company, then writes its
        ' amounts to a fixed row. Nine blocks read the notes table and four read
        ' AdditionalDetailsIncomeStatement. On an error, rows filled before it keep their new
        ' values.
        On Error GoTo ErrPart

        Dim cmd As New SqlClient.SqlCommand
        Dim dtrd As SqlClient.SqlDataReader

        'RevenueFromSaleOfProducts
        StrSql = "Select * From [NotesSubclassificationAndNotesOnIncomeAndExpensesFY12] Where FY = @FY And CompanyID =" & _
                intCompanyID.ToString & " And ElementName = 'RevenueFromSaleOfProducts' " & GetNatureOfReportSearchCriteria()
        ' FY is passed as a parameter, while CompanyID and the text from
        ' GetNatureOfReportSearchCriteria are concatenated into the SQL. Every block shares StrSql
        ' and cnTpXBRL, which must already be open for ExecuteReader.
        cmd = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
        cmd.Parameters.AddWithValue("@FY", If(strFY, ""))
        ' Each reader is closed before the next block calls ExecuteReader, since SqlClient allows
        ' only one open reader per connection unless multiple active result sets are enabled.
        dtrd = cmd.ExecuteReader
        If dtrd.Read Then
            ' Only the first matching row is used. A DBNull amount becomes 0 through IIf before
            ' Val, so a null CYAmount puts 0 in column 1, and a stored 250 puts 250 there.
            sprIncomeStatement_Sheet1.Cells(3, 1).Value = Val(IIf(IsDBNull(dtrd("CYAmount")), 0, dtrd("CYAmount")))
            sprIncomeStatement_Sheet1.Cells(3, 2).Value = Val(IIf(IsDBNull(dtrd("PYAmount")), 0, dtrd("PYAmount")))
        Else
            ' A missing row writes 0 to both columns, so any earlier value in the row is always
            ' overwritten.
            sprIncomeStatement_Sheet1.Cells(3, 1).Value = 0
            sprIncomeStatement_Sheet1.Cells(3, 2).Value = 0
        End If
        dtrd.Close()
        cmd = Nothing

        'RevenueFromSaleOfServices
        StrSql = "Select * From [NotesSubclassificationAndNotesOnIncomeAndExpensesFY12] Where FY = @FY And CompanyID =" & _
            intCompanyID.ToString & " And ElementName = 'RevenueFromSaleOfServices' " & GetNatureOfReportSearchCriteria()
        cmd = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
        cmd.Parameters.AddWithValue("@FY", If(strFY, ""))
        dtrd = cmd.ExecuteReader
        If dtrd.Read Then
            sprIncomeStatement_Sheet1.Cells(4, 1).Value = Val(IIf(IsDBNull(dtrd("CYAmount")), 0, dtrd("CYAmount")))
            sprIncomeStatement_Sheet1.Cells(4, 2).Value = Val(IIf(IsDBNull(dtrd("PYAmount")), 0, dtrd("PYAmount")))
        Else
            sprIncomeStatement_Sheet1.Cells(4, 1).Value = 0
            sprIncomeStatement_Sheet1.Cells(4, 2).Value = 0
        End If
        dtrd.Close()
        cmd = Nothing

        'OtherOperatingRevenues
        StrSql = "Select * From [NotesSubclassificationAndNotesOnIncomeAndExpensesFY12] Where FY = @FY And CompanyID =" & _
            intCompanyID.ToString & " And ElementName = 'OtherOperatingRevenues' " & GetNatureOfReportSearchCriteria()
        cmd = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
        cmd.Parameters.AddWithValue("@FY", If(strFY, ""))
        dtrd = cmd.ExecuteReader
        If dtrd.Read Then
            sprIncomeStatement_Sheet1.Cells(5, 1).Value = Val(IIf(IsDBNull(dtrd("CYAmount")), 0, dtrd("CYAmount")))
            sprIncomeStatement_Sheet1.Cells(5, 2).Value = Val(IIf(IsDBNull(dtrd("PYAmount")), 0, dtrd("PYAmount")))
        Else
            sprIncomeStatement_Sheet1.Cells(5, 1).Value = 0
            sprIncomeStatement_Sheet1.Cells(5, 2).Value = 0
        End If
        dtrd.Close()
        cmd = Nothing

        'OtherIncome
        StrSql = "Select * From [NotesSubclassificationAndNotesOnIncomeAndExpensesFY12] Where FY = @FY And CompanyID =" & _
            intCompanyID.ToString & " And ElementName = 'OtherIncome' " & GetNatureOfReportSearchCriteria()
        cmd = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
        cmd.Parameters.AddWithValue("@FY", If(strFY, ""))
        dtrd = cmd.ExecuteReader
        If dtrd.Read Then
            sprIncomeStatement_Sheet1.Cells(15, 1).Value = Val(IIf(IsDBNull(dtrd("CYAmount")), 0, dtrd("CYAmount")))
            sprIncomeStatement_Sheet1.Cells(15, 2).Value = Val(IIf(IsDBNull(dtrd("PYAmount")), 0, dtrd("PYAmount")))
        Else
            sprIncomeStatement_Sheet1.Cells(15, 1).Value = 0
            sprIncomeStatement_Sheet1.Cells(15, 2).Value = 0
        End If
        dtrd.Close()
        cmd = Nothing

        'EmployeeBenefitExpense
        StrSql = "Select * From [NotesSubclassificationAndNotesOnIncomeAndExpensesFY12] Where FY = @FY And CompanyID =" & _
            intCompanyID.ToString & " And ElementName = 'EmployeeBenefitExpense' " & GetNatureOfReportSearchCriteria()
        cmd = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
        cmd.Parameters.AddWithValue("@FY", If(strFY, ""))
        dtrd = cmd.ExecuteReader
        If dtrd.Read Then
            sprIncomeStatement_Sheet1.Cells(21, 1).Value = Val(IIf(IsDBNull(dtrd("CYAmount")), 0, dtrd("CYAmount")))
            sprIncomeStatement_Sheet1.Cells(21, 2).Value = Val(IIf(IsDBNull(dtrd("PYAmount")), 0, dtrd("PYAmount")))
        Else
            sprIncomeStatement_Sheet1.Cells(21, 1).Value = 0
            sprIncomeStatement_Sheet1.Cells(21, 2).Value = 0
        End If
        dtrd.Close()
        cmd = Nothing

        'FinanceCosts
        StrSql = "Select * From [NotesSubclassificationAndNotesOnIncomeAndExpensesFY12] Where FY = @FY And CompanyID =" & _
            intCompanyID.ToString & " And ElementName = 'FinanceCosts' " & GetNatureOfReportSearchCriteria()
        cmd = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
        cmd.Parameters.AddWithValue("@FY", If(strFY, ""))
        dtrd = cmd.ExecuteReader
        If dtrd.Read Then
            sprIncomeStatement_Sheet1.Cells(22, 1).Value = Val(IIf(IsDBNull(dtrd("CYAmount")), 0, dtrd("CYAmount")))
            sprIncomeStatement_Sheet1.Cells(22, 2).Value = Val(IIf(IsDBNull(dtrd("PYAmount")), 0, dtrd("PYAmount")))
        Else
            sprIncomeStatement_Sheet1.Cells(22, 1).Value = 0
            sprIncomeStatement_Sheet1.Cells(22, 2).Value = 0
        End If
        dtrd.Close()
        cmd = Nothing

        'ExpenditureOnProductionTransportationAndOtherExpenditurePertainingToEAndPActivities
        StrSql = "Select * From [NotesSubclassificationAndNotesOnIncomeAndExpensesFY12] Where FY = @FY And CompanyID =" & _
            intCompanyID.ToString & " And ElementName = 'ExpenditureOnProductionTransportationAndOtherExpenditurePertainingToEAndPActivities' " & GetNatureOfReportSearchCriteria()
        cmd = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
        cmd.Parameters.AddWithValue("@FY", If(strFY, ""))
        dtrd = cmd.ExecuteReader
        If dtrd.Read Then
            sprIncomeStatement_Sheet1.Cells(28, 1).Value = Val(IIf(IsDBNull(dtrd("CYAmount")), 0, dtrd("CYAmount")))
            sprIncomeStatement_Sheet1.Cells(28, 2).Value = Val(IIf(IsDBNull(dtrd("PYAmount")), 0, dtrd("PYAmount")))
        Else
            sprIncomeStatement_Sheet1.Cells(28, 1).Value = 0
            sprIncomeStatement_Sheet1.Cells(28, 2).Value = 0
        End If
        dtrd.Close()
        cmd = Nothing

        'OtherExpenses
        StrSql = "Select * From [NotesSubclassificationAndNotesOnIncomeAndExpensesFY12] Where FY = @FY And CompanyID =" & _
            intCompanyID.ToString & " And ElementName = 'OtherExpenses' " & GetNatureOfReportSearchCriteria()
        cmd = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
        cmd.Parameters.AddWithValue("@FY", If(strFY, ""))
        dtrd = cmd.ExecuteReader
        If dtrd.Read Then
            sprIncomeStatement_Sheet1.Cells(29, 1).Value = Val(IIf(IsDBNull(dtrd("CYAmount")), 0, dtrd("CYAmount")))
            sprIncomeStatement_Sheet1.Cells(29, 2).Value = Val(IIf(IsDBNull(dtrd("PYAmount")), 0, dtrd("PYAmount")))
        Else
            sprIncomeStatement_Sheet1.Cells(29, 1).Value = 0
            sprIncomeStatement_Sheet1.Cells(29, 2).Value = 0
        End If
        dtrd.Close()
        cmd = Nothing

        'CurrentTax
        StrSql = "Select * From [NotesSubclassificationAndNotesOnIncomeAndExpensesFY12] Where FY = @FY And CompanyID =" & _
            intCompanyID.ToString & " And ElementName = 'CurrentTax' " & GetNatureOfReportSearchCriteria()
        cmd = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
        cmd.Parameters.AddWithValue("@FY", If(strFY, ""))
        dtrd = cmd.ExecuteReader
        If dtrd.Read Then
            sprIncomeStatement_Sheet1.Cells(38, 1).Value = Val(IIf(IsDBNull(dtrd("CYAmount")), 0, dtrd("CYAmount")))
            sprIncomeStatement_Sheet1.Cells(38, 2).Value = Val(IIf(IsDBNull(dtrd("PYAmount")), 0, dtrd("PYAmount")))
        Else
            sprIncomeStatement_Sheet1.Cells(38, 1).Value = 0
            sprIncomeStatement_Sheet1.Cells(38, 2).Value = 0
        End If
        dtrd.Close()
        cmd = Nothing

        'ChangesInInventoriesOfFinishedGoodsWorkInProgressAndStockInTrade
        StrSql = "Select * From [AdditionalDetailsIncomeStatement] Where FY = @FY And CompanyID =" & _
            intCompanyID.ToString & " And ElementName = 'ChangesInInventoriesOfFinishedGoodsWorkInProgressAndStockInTrade' " & GetNatureOfReportSearchCriteria()
        ' The same pattern now reads AdditionalDetailsIncomeStatement, in row order 20, 32, 33,
        ' 35.
        cmd = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
        cmd.Parameters.AddWithValue("@FY", If(strFY, ""))
        dtrd = cmd.ExecuteReader
        If dtrd.Read Then
            sprIncomeStatement_Sheet1.Cells(20, 1).Value = Val(IIf(IsDBNull(dtrd("CYAmount")), 0, dtrd("CYAmount")))
            sprIncomeStatement_Sheet1.Cells(20, 2).Value = Val(IIf(IsDBNull(dtrd("PYAmount")), 0, dtrd("PYAmount")))
        Else
            sprIncomeStatement_Sheet1.Cells(20, 1).Value = 0
            sprIncomeStatement_Sheet1.Cells(20, 2).Value = 0
        End If
        dtrd.Close()
        cmd = Nothing

        'PriorPeriodItemsBeforeTax
        StrSql = "Select * From [AdditionalDetailsIncomeStatement] Where FY = @FY And CompanyID =" & _
            intCompanyID.ToString & " And ElementName = 'PriorPeriodItemsBeforeTax' " & GetNatureOfReportSearchCriteria()
        cmd = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
        cmd.Parameters.AddWithValue("@FY", If(strFY, ""))
        dtrd = cmd.ExecuteReader
        If dtrd.Read Then
            sprIncomeStatement_Sheet1.Cells(32, 1).Value = Val(IIf(IsDBNull(dtrd("CYAmount")), 0, dtrd("CYAmount")))
            sprIncomeStatement_Sheet1.Cells(32, 2).Value = Val(IIf(IsDBNull(dtrd("PYAmount")), 0, dtrd("PYAmount")))
        Else
            sprIncomeStatement_Sheet1.Cells(32, 1).Value = 0
            sprIncomeStatement_Sheet1.Cells(32, 2).Value = 0
        End If
        dtrd.Close()
        cmd = Nothing

        'ExceptionalItemsBeforeTax
        StrSql = "Select * From [AdditionalDetailsIncomeStatement] Where FY = @FY And CompanyID =" & _
            intCompanyID.ToString & " And ElementName = 'ExceptionalItemsBeforeTax' " & GetNatureOfReportSearchCriteria()
        cmd = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
        cmd.Parameters.AddWithValue("@FY", If(strFY, ""))
        dtrd = cmd.ExecuteReader
        If dtrd.Read Then
            sprIncomeStatement_Sheet1.Cells(33, 1).Value = Val(IIf(IsDBNull(dtrd("CYAmount")), 0, dtrd("CYAmount")))
            sprIncomeStatement_Sheet1.Cells(33, 2).Value = Val(IIf(IsDBNull(dtrd("PYAmount")), 0, dtrd("PYAmount")))
        Else
            sprIncomeStatement_Sheet1.Cells(33, 1).Value = 0
            sprIncomeStatement_Sheet1.Cells(33, 2).Value = 0
        End If
        dtrd.Close()
        cmd = Nothing

        'ExtraordinaryItemsBeforeTax
        StrSql = "Select * From [AdditionalDetailsIncomeStatement] Where FY = @FY And CompanyID =" & _
            intCompanyID.ToString & " And ElementName = 'ExtraordinaryItemsBeforeTax' " & GetNatureOfReportSearchCriteria()
        cmd = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
        cmd.Parameters.AddWithValue("@FY", If(strFY, ""))
        dtrd = cmd.ExecuteReader
        If dtrd.Read Then
            sprIncomeStatement_Sheet1.Cells(35, 1).Value = Val(IIf(IsDBNull(dtrd("CYAmount")), 0, dtrd("CYAmount")))
            sprIncomeStatement_Sheet1.Cells(35, 2).Value = Val(IIf(IsDBNull(dtrd("PYAmount")), 0, dtrd("PYAmount")))
        Else
            sprIncomeStatement_Sheet1.Cells(35, 1).Value = 0
            sprIncomeStatement_Sheet1.Cells(35, 2).Value = 0
        End If
        dtrd.Close()
        cmd = Nothing

        ' The label is only reached when all thirteen blocks finish, because an error jumps
        ' straight to ErrPart.
        lblFillFrom.Text = "Filled From Schedules"
        lblFillFrom.Visible = True

ExitPart:
        Exit Sub
ErrPart:
        ' The message and log entry are the only signal of a partial fill; blnDataChange is not
        ' touched on either path.
        MsgBox("Filling From Schedules was not completed", MsgBoxStyle.Critical)
        LogError(Err.Description, "frmIncomeStatementMain - btnFillFromSchedules_Click")
        Resume ExitPart
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        On Error GoTo ErrPart

        Dim cmd As SqlClient.SqlCommand

        If MsgBox("Do you want to delete All Data saved in the " & lblIncomeStatement.Text & "?", vbQuestion + vbYesNo) = vbYes Then

            'Delete data from database
            If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
                cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If

            ' Only the rows for this company, this FY and the current report type
            ' (intNatureOfReport) are removed, so standalone and consolidated data are deleted
            ' separately.
            StrSql = "Delete From [IncomeStatementMain] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY" & " And ReportType = " & intNatureOfReport.ToString

            cmd = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
            cmd.Parameters.AddWithValue("@FY", If(strFY, ""))
            cmd.ExecuteNonQuery()
            cmd = Nothing

            ' The sheet is cleared only after the delete query ran without an error; blnDataChange
            ' is left as it was.
            ClearSpread((sprIncomeStatement_Sheet1), 0) 'Clearing the sheet

            MsgBox("Data Deleted Successfully", MsgBoxStyle.Information)
            ' After a delete, the fill source label is hidden, since the sheet no longer holds
            ' filled values.
            lblFillFrom.Visible = False
        End If
ExitPart:
        Exit Sub
ErrPart:
        LogError(Err.Description, "frmIncomeStatementMain - btnDelete_Click")
        Resume ExitPart
    End Sub

    Private Sub sprIncomeStatement_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprIncomeStatement.EditChange
        ' Enable / Disable Form Changes
        blnDataChange = True
    End Sub

    Private Sub sprIncomeStatement_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprIncomeStatement.KeyDown
        Dim intLastRow, intCurrentCol As Integer
        ' The active cell is read first; it is blanked only when it is also selected and unlocked.
        intLastRow = sprIncomeStatement_Sheet1.ActiveRowIndex
        intCurrentCol = sprIncomeStatement_Sheet1.ActiveColumnIndex
        ' Blank the currently selected unlocked cell when Delete or Escape is pressed
        If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Escape Then
            ' Only unlocked cells are blanked, so headings and formula totals are left alone.
            If sprIncomeStatement_Sheet1.IsSelected((intLastRow), (intCurrentCol)) = True And sprIncomeStatement_Sheet1.Cells(intLastRow, intCurrentCol).Locked = False Then
                ' ResetText blanks the cell's text, and the change flag is set so the closing
                ' handler offers a save.
                sprIncomeStatement_Sheet1.Cells(intLastRow, intCurrentCol).ResetText()
                blnDataChange = True
            End If
        End If

    End Sub

    Private Sub btnValidateData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidateData.Click
        ' While blnValidateData is set, column 0 of the row whose index sits in column 4 of the
        ' active row in frmValidation is given back colour 192,192,255 on ActiveSheet; CInt
        ' requires that value to be a whole number.
        If blnValidateData Then
            ActiveSheet.Cells(CInt(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value), 0).BackColor = Color.FromArgb(192, 192, 255)
        End If
        ' The validation form is closed before validating and shown again afterwards; once the
        ' default instance is closed, the next use of frmValidation creates a new one.
        frmValidation.Close()

        ' ValidatePLSheet runs on this form's sheet after the earlier highlight has been reset.
        ValidatePLSheet(sprIncomeStatement_Sheet1)

        frmValidation.Show()
        frmValidation.BringToFront()
    End Sub
End Class
