Imports System.Data.SqlClient

''' <summary>
''' [200200] Notes - Reserves and surplus. The main grid holds the reserves of the company as a
''' whole (table ReservsAndSurplus); its "Details" buttons open the statement of changes in
''' reserves, one row per component of reserves, for the current or the previous year.
''' </summary>
Partial Public Class frmNotesReservesAndSurplus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dirty flag shared by both grids. Cell edits, footnote changes and text assignment set it.
    ''' Only btnSave_Click clears it, and only when blnSaved comes back True. Saving the statement
    ''' with btnsubmit leaves it set.
    ''' </summary>
    Dim blnDataChange As Boolean
    ''' <summary>Year (YearDetail) whose statement of changes in reserves is open.</summary>
    Dim DiscloserFY As String

    ''' <summary>
    ''' Setting MdiParent to frmMainForm makes the form open as a child inside the main window
    ''' instead of as a separate top-level window.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.MdiParent = frmMainForm
    End Sub

    Private Sub frmNotesReservesAndSurplus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failure while loading is logged, and Save and Delete are then disabled, so a partly
        ' built grid cannot be written back or used to delete saved data.
        On Error GoTo Err_Handler
        frmMainForm.pnlMain.Visible = True
        lblReserveAndSurplus.Width = frmMainForm.Width
        lblFillFrom.Width = frmMainForm.Width
        lblstatus.Width = frmMainForm.Width
        lblstatus.Location = New System.Drawing.Point(0, lblstatus.Location.Y)
        ' The form and both grids' empty areas take their colour from the shared intRed, intGreen
        ' and intBlue values, so every notes form looks the same.
        Me.BackColor = Color.FromArgb(intRed, intGreen, intBlue)
        sprReservesAndSurplus_Sheet1.GrayAreaBackColor = Color.FromArgb(intRed, intGreen, intBlue)
        sprStatemetofChangesInReserves_Sheet1.GrayAreaBackColor = Color.FromArgb(intRed, intGreen, intBlue)

        ' This is called while column 0 still holds the raw element names, before the loop below
        ' replaces them with labels.
        LockFormulaFields(sprReservesAndSurplus, 1, 2)
        Dim intRow As Integer
        Dim intCount As Integer
        Dim strElement As String
        Dim strSpaces As String
        ' -1 means no row matched strSearchedElement. If several rows match, the last one wins,
        ' because every match overwrites this value.
        Dim intSearchedRow As Integer = -1
        ' Column 0 holds the element names with their indent; the raw name goes to Tag and the
        ' label with the same indent is shown.
        For intRow = 0 To sprReservesAndSurplus_Sheet1.NonEmptyRowCount - 1
            ' Counts the leading spaces that encode the row's indent level. For example, "
            ' Reserves" gives two spaces, which are re-applied to the label so the hierarchy stays
            ' visible.
            strSpaces = ""
            strElement = sprReservesAndSurplus_Sheet1.Cells(intRow, 0).Text
            ' Stops at the first non-space character. An empty cell skips the loop. A cell of only
            ' spaces yields as many spaces as its length.
            For intCount = 0 To strElement.Length - 1
                If strElement.Substring(intCount, 1) = " " Then
                    strSpaces = strSpaces & " "
                Else
                    Exit For
                End If
            Next
            ' The untrimmed name goes to Tag before Text is overwritten. EnterCell and the
            ' footnote menu later read Tag.Trim to get the element name back.
            sprReservesAndSurplus_Sheet1.Cells(intRow, 0).Tag = strElement
            ' A match against the element searched for elsewhere is painted yellow, and its row is
            ' remembered so the cursor can be placed there after loading.
            If strSearchedElement = strElement.Trim Then
                sprReservesAndSurplus_Sheet1.Cells(intRow, 0).BackColor = Color.Yellow
                intSearchedRow = intRow
            End If
            ' The displayed text becomes the element's label, prefixed with the same indent, so
            ' the grid shows labels while Tag keeps the element name.
            sprReservesAndSurplus_Sheet1.Cells(intRow, 0).Text = GetLabel(strElement.Trim, strSpaces, False)
            ' Elements listed in dtMandatory get " -  (Mandatory)" appended and blue text. Only
            ' the label changes; Tag still holds the plain element name.
            If dtMandatory.Select("ElementName ='" & strElement.Trim & "'").Length > 0 Then
                sprReservesAndSurplus_Sheet1.Cells(intRow, 0).Text = sprReservesAndSurplus_Sheet1.Cells(intRow, 0).Text & " -  (Mandatory)"
                sprReservesAndSurplus_Sheet1.Cells(intRow, 0).ForeColor = Color.Blue
            End If
        Next
        ' intNatureOfReport 0 marks the caption Standalone and 1 marks it Consolidated; any other
        ' value leaves the caption as designed. The same value is the ReportType key in every
        ' query below.
        If intNatureOfReport = 0 Then
            lblReserveAndSurplus.Text = lblReserveAndSurplus.Text & " ( Standalone )"
        ElseIf intNatureOfReport = 1 Then
            lblReserveAndSurplus.Text = lblReserveAndSurplus.Text & " ( Consolidated )"
        End If
        ' Data is loaded only after the labels are set, so the load works on a grid whose rows are
        ' already named and tagged.
        LoadReservesAndSurplus()
        ' The cursor goes to column 1 of the searched row, the current-year column, so the user
        ' lands on the value rather than the label.
        If intSearchedRow <> -1 Then
            sprReservesAndSurplus_Sheet1.SetActiveCell(intSearchedRow, 1)
        End If

        ' When GetFormStatus reports the form as open elsewhere, this copy becomes read-only: Save
        ' and Delete are disabled and the red status line names UserCompName. Otherwise the form
        ' registers itself with setFormStatus.
        If GetFormStatus(Me.Name) = True Then
            btnSave.Enabled = False
            btnDelete.Enabled = False
            lblstatus.Visible = True
            lblstatus.ForeColor = Color.Red
            lblstatus.Text = "This form is already open in " & UserCompName
        Else
            setFormStatus(Me.Name, Me)
            lblstatus.Visible = False
        End If
Exit_Sub:
        Exit Sub
Err_Handler:
        LogError(Err.Description, "frmNotesReservesAndSurplus_Load")
        btnSave.Enabled = False
        btnDelete.Enabled = False
        Resume Exit_Sub
    End Sub

    Private Sub LoadReservesAndSurplus()
        On Error GoTo Err_Handler
        ' The rows are filled from table ReservsAndSurplus. lblFillFrom shows whether the shared
        ' blnLoadFromSave flag is True right after that call. LoadChangesInReserves writes the
        ' same flag.
        LoadVerticleSpreadDetails(sprReservesAndSurplus_Sheet1, "ReservsAndSurplus")
        If blnLoadFromSave = True Then
            lblFillFrom.Visible = True
        Else
            lblFillFrom.Visible = False
        End If
Exit_Sub:
        Exit Sub
Err_Handler:
        LogError(Err.Description, "frmNotesReservesAndSurplus _ LoadReservesAndSurplus")
        Resume Exit_Sub
    End Sub

    Private Sub frmNotesReservesAndSurplus_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The prompt appears only when something changed and this copy is not read-only. Answering
        ' No, or a failed save, does not cancel the close.
        If blnDataChange = True AndAlso btnSave.Enabled Then
            If MsgBox("Do you want to Save the Changes Made in " & Me.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' This path saves only the main grid. Edits in the statement of changes in
                ' reserves are kept only through btnsubmit.
                btnSave_Click(sender, e)
            End If
        End If
        ' Runs on every close, whether or not setFormStatus was called in Load, so the form's open
        ' status is always removed.
        deleteFormStatus(Me.Name)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        On Error GoTo Err_Handler
        ' Success is read from the shared blnSaved flag, not from a return value. btnsubmit also
        ' writes that flag.
        SaveVerticleSpreadDetails(sprReservesAndSurplus_Sheet1, "ReservsAndSurplus")
        If blnSaved = True Then
            blnDataChange = False
            MsgBox("Saved Successfully")
        Else
            MsgBox("Data not Saved")
        End If
Exit_Sub:
        Exit Sub
Err_Handler:
        LogError(Err.Description, "frmNotesReservesAndSurplus _ btnSave_Click")
        Resume Exit_Sub
    End Sub

    ''' <summary>
    ''' Deletes this company's reserves and its statements of changes in reserves (both years)
    ''' for the FY and report type.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        On Error GoTo Err_Handler
        If MsgBox("Do you want to delete All Data saved in the " & lblReserveAndSurplus.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The shared connection is reused while it is open. It is replaced and reopened only
            ' when Closed or Broken. Every database method here does the same.
            If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
                cnTpXBRL = New SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If
            Dim cmTpXBRL As SqlCommand
            ' The names are bracketed because they contain spaces and a hyphen. YearDetail is not
            ' in the filter, so the statement rows of both years are removed along with the
            ' reserves.
            For Each strTable As String In New String() {"[ReservsAndSurplus]", "[Notes ResurveAndSurplus - ChangesInReserveFY12]"}
                StrSql = "Delete From " & strTable & " Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType"
                cmTpXBRL = New SqlCommand(StrSql, cnTpXBRL)
                cmTpXBRL.Parameters.AddWithValue("@CompanyID", intCompanyID)
                ' If(strFY, "") turns Nothing into an empty string, so the parameter always
                ' carries a value when the command runs.
                cmTpXBRL.Parameters.AddWithValue("@FY", If(strFY, ""))
                cmTpXBRL.Parameters.AddWithValue("@ReportType", intNatureOfReport)
                cmTpXBRL.ExecuteNonQuery()
            Next
            cmTpXBRL = Nothing
            ' Both grids are cleared on screen only after both deletes have run. An error in
            ' either delete skips the clearing and the success message.
            ClearSpread(sprReservesAndSurplus_Sheet1, 1)
            ClearSpread(sprStatemetofChangesInReserves_Sheet1, 1)
            MsgBox("Data Deleted Successfully", MsgBoxStyle.Information)
            lblFillFrom.Visible = False
        End If
Exit_Sub:
        Exit Sub
Err_Handler:
        LogError(Err.Description, "frmNotesReservesAndSurplus - btnDelete_Click")
        Resume Exit_Sub
    End Sub

    Private Sub btnPreviewPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewPrint.Click
        ' Prints only the main grid, titled with the form caption and the current FY.
        PrintSpreadSheet(sprReservesAndSurplus, Me.Text & "For F.Y." & strFY, "GalreRen XBRL")
    End Sub

    Private Sub btnValidateData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidateData.Click
        ' While a validation result list is open, the row named in column 4 of its selected entry
        ' has its label cell recoloured. The validation form is then closed and rebuilt from a
        ' fresh ValidateSheet run.
        If blnValidateData = True Then
            ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, 0).BackColor = Color.FromArgb(192, 192, 255)
        End If
        frmValidation.Close()
        ValidateSheet(sprReservesAndSurplus_Sheet1)
        frmValidation.Show()
        frmValidation.BringToFront()
    End Sub

#Region "Reserves grid"

    Private Sub sprReservesAndSurplus_EnterCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EnterCellEventArgs) Handles sprReservesAndSurplus.EnterCell
        ' Row -1 is the header, which has no element Tag, so nothing is looked up for it.
        If e.Row = -1 Then Exit Sub
        Dim strElement As String = sprReservesAndSurplus_Sheet1.Cells(e.Row, 0).Tag.Trim
        If strElement <> "" Then
            ' The rule and definition panes follow the element of the row being entered, looked up
            ' from the Tag set in Load.
            txtRule.Text = LoadRule(strElement, False)
            txtDefination.Text = LoadLabelDefination(strElement, False)
        End If
        ' PeachPuff cells hold long text, edited in the text box and written back by btnRefresh.
        txtNotetext.Text = ""
        If sprReservesAndSurplus_Sheet1.Cells(e.Row, e.Column).BackColor = Color.PeachPuff Then
            txtNotetext.Text = sprReservesAndSurplus_Sheet1.Cells(e.Row, e.Column).Text
        End If
    End Sub

    Private Sub sprReservesAndSurplus_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprReservesAndSurplus.CellDoubleClick
        ' Column 0 holds the labels, so only value cells can be filled through LoadExcelData.
        If e.Column = 0 Then Exit Sub
        LoadExcelData(sprReservesAndSurplus_Sheet1, e.Row, e.Column)
    End Sub

    Private Sub sprReservesAndSurplus_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprReservesAndSurplus.EditChange
        ' Any keystroke in a cell marks the form dirty. For PeachPuff text cells the note text box
        ' is refreshed as well.
        blnDataChange = True
        txtNotetext.Text = ""
        If sprReservesAndSurplus_Sheet1.Cells(e.Row, e.Column).BackColor = Color.PeachPuff Then
            txtNotetext.Text = sprReservesAndSurplus_Sheet1.Cells(e.Row, e.Column).Text
        End If
    End Sub

    Private Sub sprReservesAndSurplus_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprReservesAndSurplus.KeyDown
        Dim intRow As Integer = sprReservesAndSurplus_Sheet1.ActiveRowIndex
        Dim intColumn As Integer = sprReservesAndSurplus_Sheet1.ActiveColumnIndex
        ' Delete or Escape clears the active cell only when it is selected and unlocked, so locked
        ' cells such as formula totals survive.
        If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Escape Then
            If sprReservesAndSurplus_Sheet1.IsSelected(intRow, intColumn) And sprReservesAndSurplus_Sheet1.Cells(intRow, intColumn).Locked = False Then
                sprReservesAndSurplus_Sheet1.Cells(intRow, intColumn).ResetText()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 0 (StatementOfChangesInReservesTable) opens the statement of changes in reserves:
    ''' column 1 for the current year, column 2 for the previous year.
    ''' </summary>
    Private Sub sprReservesAndSurplus_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprReservesAndSurplus.ButtonClicked
        ' Only row 0 carries the Details buttons. A click in any column other than 1 or 2 exits
        ' before DiscloserFY changes, so the previous selection stays.
        If e.Row <> 0 Then Exit Sub
        Select Case e.Column
            ' Column 1 maps to strFY and column 2 to strPreviousYear. Clicking the column 2 button
            ' therefore opens and loads the previous year's statement.
            Case 1 : DiscloserFY = strFY
            Case 2 : DiscloserFY = strPreviousYear
            Case Else : Exit Sub
        End Select
        grpDetailsOfChangesinReserves.Visible = True
        grpDetailsOfChangesinReserves.BringToFront()
        lblFY.Text = DiscloserFY
        ' The grid is cleared before loading because LoadChangesInReserves writes only rows that
        ' have a saved match. Without clearing, values of the other year would remain in unmatched
        ' rows.
        ClearSpread(sprStatemetofChangesInReserves_Sheet1, 1)
        LoadChangesInReserves()
    End Sub

    Private Sub InsertFootNoteForElementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertFootNoteForElementToolStripMenuItem.Click
        ' Labels in column 0 carry no footnote.
        If sprReservesAndSurplus_Sheet1.ActiveColumnIndex = 0 Then Exit Sub
        grpFootNote.Visible = True
        grpFootNote.BringToFront()
        ' The element comes from the row's Tag. lblFootNoteFY is set only for columns 1 and 2; any
        ' other column keeps the label's previous text.
        lblElementName.Text = sprReservesAndSurplus_Sheet1.Cells(sprReservesAndSurplus_Sheet1.ActiveRowIndex, 0).Tag.Trim
        If sprReservesAndSurplus_Sheet1.ActiveColumnIndex = 1 Then
            lblFootNoteFY.Text = strFY
        ElseIf sprReservesAndSurplus_Sheet1.ActiveColumnIndex = 2 Then
            lblFootNoteFY.Text = strPreviousYear
        End If
        ' The panel opens with the cell's existing Note, so OK without changes rewrites the same
        ' text.
        txtFootNote.Text = sprReservesAndSurplus_Sheet1.Cells(sprReservesAndSurplus_Sheet1.ActiveRowIndex, sprReservesAndSurplus_Sheet1.ActiveColumnIndex).Note
    End Sub

    Private Sub ViewDisclosureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewDisclosureToolStripMenuItem.Click
        ' The disclosures of this schedule are the PeachPuff text cells.
        If sprReservesAndSurplus_Sheet1.ActiveColumnIndex = 0 Then Exit Sub
        ' Only PeachPuff cells open the disclosure view; clicking other cells does nothing.
        If sprReservesAndSurplus_Sheet1.Cells(sprReservesAndSurplus_Sheet1.ActiveRowIndex, sprReservesAndSurplus_Sheet1.ActiveColumnIndex).BackColor = Color.PeachPuff Then
            frmDisclosure.Show()
            frmDisclosure.BringToFront()
            ' Any column other than 1 is titled with strPreviousYear. Column 0 has already been
            ' excluded, so column 2 shows the previous year.
            frmDisclosure.Text = " Disclosure : " & Me.Text & " For F.Y. " & IIf(sprReservesAndSurplus_Sheet1.ActiveColumnIndex = 1, strFY, strPreviousYear)
            frmDisclosure.rtxtDisclosure.Text = sprReservesAndSurplus_Sheet1.Cells(sprReservesAndSurplus_Sheet1.ActiveRowIndex, sprReservesAndSurplus_Sheet1.ActiveColumnIndex).Text
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The note goes to the sheet's active cell at the moment OK is clicked, not to a position
        ' stored when the panel was opened.
        sprReservesAndSurplus_Sheet1.Cells(sprReservesAndSurplus_Sheet1.ActiveRowIndex, sprReservesAndSurplus_Sheet1.ActiveColumnIndex).Note = txtFootNote.Text
        grpFootNote.Visible = False
        blnDataChange = True
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clearing stores an empty Note and marks the form dirty, so the removal is saved like any
        ' other change.
        sprReservesAndSurplus_Sheet1.Cells(sprReservesAndSurplus_Sheet1.ActiveRowIndex, sprReservesAndSurplus_Sheet1.ActiveColumnIndex).Note = ""
        grpFootNote.Visible = False
        blnDataChange = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        grpFootNote.Visible = False
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' After confirmation the text is written only when the active cell is PeachPuff. For any
        ' other cell nothing happens and no message is shown.
        If MsgBox("This will assign the text to specified Cell! Are you sure you want to assign the changed text.", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
        If sprReservesAndSurplus_Sheet1.Cells(sprReservesAndSurplus_Sheet1.ActiveRowIndex, sprReservesAndSurplus_Sheet1.ActiveColumnIndex).BackColor = Color.PeachPuff Then
            sprReservesAndSurplus_Sheet1.Cells(sprReservesAndSurplus_Sheet1.ActiveRowIndex, sprReservesAndSurplus_Sheet1.ActiveColumnIndex).Text = txtNotetext.Text
            blnDataChange = True
        End If
    End Sub

#End Region

#Region "Statement of changes in reserves"

    ''' <summary>
    ''' Replaces the rows of the open year: one row per component of reserves, MemberName from
    ''' column 0 and one column per column Tag (the element, e.g. "Reserves-Opening").
    ''' </summary>
    Private Sub btnsubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsubmit.Click
        On Error GoTo Err_Handler
        Dim intRow As Integer
        Dim intColumn As Integer
        Dim dsChanges As New DataSet
        Dim adpChanges As SqlDataAdapter
        Dim drChanges As DataRow
        Dim dtChanges As DataTable
        ' Reset first so the shared flag stays False if any step below fails. It is set True only
        ' after the adapter update succeeds.
        blnSaved = False
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If
        ' The open year is replaced wholesale: its rows are deleted and then re-inserted from the
        ' grid. The delete runs on its own, so an error later in this method leaves that year with
        ' no saved rows.
        StrSql = "Delete From [Notes ResurveAndSurplus - ChangesInReserveFY12] Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType And YearDetail = @YearDetail"
        Dim cmdDelete As New SqlCommand(StrSql, cnTpXBRL)
        cmdDelete.Parameters.AddWithValue("@CompanyID", intCompanyID)
        cmdDelete.Parameters.AddWithValue("@FY", If(strFY, ""))
        cmdDelete.Parameters.AddWithValue("@ReportType", intNatureOfReport)
        cmdDelete.Parameters.AddWithValue("@YearDetail", If(DiscloserFY, ""))
        cmdDelete.ExecuteNonQuery()
        ' After the delete this select returns no rows; it gives the table's columns and the
        ' command builder its insert.
        StrSql = "Select * From [Notes ResurveAndSurplus - ChangesInReserveFY12] Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType And YearDetail = @YearDetail"
        ' The same four keys as the delete, so the fill gets only the table's column layout.
        adpChanges = New SqlDataAdapter(StrSql, cnTpXBRL)
        adpChanges.SelectCommand.Parameters.AddWithValue("@CompanyID", intCompanyID)
        adpChanges.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        adpChanges.SelectCommand.Parameters.AddWithValue("@ReportType", intNatureOfReport)
        adpChanges.SelectCommand.Parameters.AddWithValue("@YearDetail", If(DiscloserFY, ""))
        adpChanges.Fill(dsChanges, "ChangesInReserve")
        dtChanges = dsChanges.Tables("ChangesInReserve")
        ' Every sheet row becomes a database row, including rows whose value cells are empty.
        For intRow = 0 To sprStatemetofChangesInReserves_Sheet1.RowCount - 1
            drChanges = dtChanges.NewRow
            drChanges("CompanyID") = intCompanyID
            drChanges("FY") = strFY
            drChanges("ReportType") = intNatureOfReport
            drChanges("YearDetail") = DiscloserFY
            ' MemberName is the trimmed label in column 0. LoadChangesInReserves matches on this
            ' same trimmed text, so the labels must stay unchanged between save and load.
            drChanges("MemberName") = sprStatemetofChangesInReserves_Sheet1.Cells(intRow, 0).Text.Trim
            For intColumn = 1 To sprStatemetofChangesInReserves_Sheet1.ColumnCount - 1
                ' Each column's Tag must name a database column. A Tag with no matching column
                ' raises an error, jumps to the handler and inserts nothing. Formula cells are
                ' stored as their displayed text.
                drChanges(sprStatemetofChangesInReserves_Sheet1.Columns(intColumn).Tag) = sprStatemetofChangesInReserves_Sheet1.Cells(intRow, intColumn).Text
            Next
            dtChanges.Rows.Add(drChanges)
        Next
        ' The command builder derives the insert from the select above, and Update sends every
        ' added row as an INSERT.
        Dim cmdBuilder As New SqlCommandBuilder(adpChanges)
        adpChanges.Update(dtChanges)
        blnSaved = True
        MsgBox("Saved Successfully")
Exit_Sub:
        Exit Sub
Err_Handler:
        LogError(Err.Description, "frmNotesReservesAndSurplus _ btnsubmit_Click")
        MsgBox("Data Not Saved")
        Resume Exit_Sub
    End Sub

    ''' <summary>
    ''' Fills each component's row from its saved row (matched on MemberName). Total cells keep
    ''' their formulas.
    ''' </summary>
    Private Sub LoadChangesInReserves()
        On Error GoTo Err_Handler
        Dim intRow As Integer
        Dim intColumn As Integer
        Dim dsChanges As New DataSet
        Dim adpChanges As SqlDataAdapter
        Dim drChanges() As DataRow
        Dim strColumn As String
        ' Reset before reading; it turns True when at least one grid row found a saved row.
        ' lblFillFrom is not refreshed here.
        blnLoadFromSave = False
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If
        ' Ordering by ID makes drChanges(0) the earliest saved row whenever several rows share a
        ' MemberName.
        StrSql = "Select * From [Notes ResurveAndSurplus - ChangesInReserveFY12] Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType And YearDetail = @YearDetail Order by ID"
        adpChanges = New SqlDataAdapter(StrSql, cnTpXBRL)
        adpChanges.SelectCommand.Parameters.AddWithValue("@CompanyID", intCompanyID)
        adpChanges.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        adpChanges.SelectCommand.Parameters.AddWithValue("@ReportType", intNatureOfReport)
        adpChanges.SelectCommand.Parameters.AddWithValue("@YearDetail", If(DiscloserFY, ""))
        adpChanges.Fill(dsChanges, "ChangesInReserve")
        For intRow = 0 To sprStatemetofChangesInReserves_Sheet1.RowCount - 1
            ' Rows are matched by the trimmed label in column 0, not by position, so reordering
            ' grid rows still finds each component's data.
            drChanges = dsChanges.Tables("ChangesInReserve").Select("MemberName = '" & sprStatemetofChangesInReserves_Sheet1.Cells(intRow, 0).Text.Trim & "'")
            If drChanges.Length > 0 Then
                For intColumn = 1 To sprStatemetofChangesInReserves_Sheet1.ColumnCount - 1
                    ' Cells that carry a formula are skipped, so totals are recalculated from the
                    ' loaded values instead of being overwritten by stored text.
                    If sprStatemetofChangesInReserves_Sheet1.Cells(intRow, intColumn).Formula = "" Then
                        strColumn = sprStatemetofChangesInReserves_Sheet1.Columns(intColumn).Tag
                        ' A NULL column is shown as an empty cell.
                        sprStatemetofChangesInReserves_Sheet1.Cells(intRow, intColumn).Text = IIf(IsDBNull(drChanges(0)(strColumn)), "", drChanges(0)(strColumn))
                    End If
                Next
                blnLoadFromSave = True
            End If
        Next
Exit_Sub:
        Exit Sub
Err_Handler:
        LogError(Err.Description, "frmNotesReservesAndSurplus _ LoadChangesInReserves")
        Resume Exit_Sub
    End Sub

    Private Sub btnDeleteChangesInReserves_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteChangesInReserves.Click
        On Error GoTo Err_Handler
        ' Only the open year is deleted (YearDetail = DiscloserFY); the other year's statement and
        ' the main reserves grid are kept.
        If MsgBox("Do you want to delete the Statement of changes in reserves saved for F.Y. " & DiscloserFY & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
                cnTpXBRL = New SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If
            StrSql = "Delete From [Notes ResurveAndSurplus - ChangesInReserveFY12] Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType And YearDetail = @YearDetail"
            Dim cmdDelete As New SqlCommand(StrSql, cnTpXBRL)
            cmdDelete.Parameters.AddWithValue("@CompanyID", intCompanyID)
            cmdDelete.Parameters.AddWithValue("@FY", If(strFY, ""))
            cmdDelete.Parameters.AddWithValue("@ReportType", intNatureOfReport)
            cmdDelete.Parameters.AddWithValue("@YearDetail", If(DiscloserFY, ""))
            cmdDelete.ExecuteNonQuery()
            ' Clears only the statement grid; the main grid and lblFillFrom are left as they are.
            ClearSpread(sprStatemetofChangesInReserves_Sheet1, 1)
            MsgBox("Data Deleted Successfully", MsgBoxStyle.Information)
        End If
Exit_Sub:
        Exit Sub
Err_Handler:
        LogError(Err.Description, "frmNotesReservesAndSurplus - btnDeleteChangesInReserves_Click")
        Resume Exit_Sub
    End Sub

    Private Sub btnValidate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidate.Click
        If blnValidateData = True Then
            ' Before re-validating, the cell named by columns 4 (row) and 5 (column) of the
            ' selected validation entry is reset to white. btnValidateData instead recolours
            ' column 0 only.
            ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value).BackColor = Color.White
        End If
        frmValidation.Close()
        ' The statement grid is validated for the open year, so results depend on which Details
        ' button opened the panel.
        ValidateBSDetailTable(sprStatemetofChangesInReserves_Sheet1, DiscloserFY)
        frmValidation.Show()
        frmValidation.BringToFront()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Prints the statement grid, titled with the group caption and the open year.
        PrintSpreadSheet(sprStatemetofChangesInReserves, grpDetailsOfChangesinReserves.Text & "For F.Y." & DiscloserFY, "GalreRen XBRL")
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        ' Hiding the panel keeps its values in the grid; the next Details click clears and reloads
        ' them.
        grpDetailsOfChangesinReserves.Visible = False
    End Sub

    Private Sub sprStatemetofChangesInReserves_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprStatemetofChangesInReserves.CellDoubleClick
        ' Column 0 holds the component labels that act as MemberName keys, so it is never filled
        ' from Excel.
        If e.Column = 0 Then Exit Sub
        LoadExcelData(sprStatemetofChangesInReserves_Sheet1, e.Row, e.Column)
    End Sub

    Private Sub sprStatemetofChangesInReserves_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprStatemetofChangesInReserves.EditChange
        ' Marks the form dirty, but the closing prompt saves only the main grid; statement edits
        ' still need btnsubmit.
        blnDataChange = True
    End Sub

    Private Sub sprStatemetofChangesInReserves_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprStatemetofChangesInReserves.KeyDown
        Dim intRow As Integer = sprStatemetofChangesInReserves_Sheet1.ActiveRowIndex
        Dim intColumn As Integer = sprStatemetofChangesInReserves_Sheet1.ActiveColumnIndex
        ' Same rule as the main grid: Delete or Escape clears only a selected, unlocked cell, so
        ' formula totals cannot be wiped.
        If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Escape Then
            If sprStatemetofChangesInReserves_Sheet1.IsSelected(intRow, intColumn) And sprStatemetofChangesInReserves_Sheet1.Cells(intRow, intColumn).Locked = False Then
                sprStatemetofChangesInReserves_Sheet1.Cells(intRow, intColumn).ResetText()
            End If
        End If
    End Sub

#End Region

End Class
