' Edits a related-party note for the current company, financial year and report type. The vertical
' notes grid (sprNotes) is stored in NotesRelatedParty. A pop-up group holds a horizontal details
' grid stored in NotesDetailsOfRelatedPartyFY12. On load, each notes row is tagged with its raw
' element name, relabelled and marked if mandatory, then filled from the database. The button cell
' in row 3 opens the details group for the current or previous year. Save and Submit go through
' the TPXBRL routines and report the outcome through the shared blnSaved flag, while blnDataChange
' decides whether closing the form asks to save.
Imports System.Data.SqlClient
Partial Public Class frmNoteRelatedParties
    Inherits System.Windows.Forms.Form

    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Set to True by cell edits, footnote changes, Refresh and details Submit. Cleared only by a
    ''' successful notes save, and read only in FormClosing.
    ''' </summary>
    Dim blnDataChange As Boolean

    Public Sub New()
        InitializeComponent()
        ' The form always opens as a child window of the main MDI form.
        MdiParent = frmMainForm
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        ' Only hides the details group: nothing is saved and the grid keeps its contents until the
        ' next load clears it.
        grpDetailsOfRelatedParty.Visible = False
    End Sub

    Private Sub sprRelatedParty_Advance(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.AdvanceEventArgs) Handles sprRelatedParty.Advance
        ' When the user advances forward past the edge of the details grid, one row is appended so
        ' entry can continue without adding rows by hand.
        If e.AdvanceNext Then
            sprRelatedParty_Sheet1.RowCount = sprRelatedParty_Sheet1.RowCount + 1
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        On Error GoTo L1
        ' Save follows what is on screen: while the details group is open it acts as Submit and
        ' saves only the details grid; otherwise it saves the notes grid.
        If grpDetailsOfRelatedParty.Visible = True Then
            btnsubmit_Click(sender, e)
        Else
            TPXBRL.SaveVerticleSpreadDetails(sprNotes_Sheet1, "NotesRelatedParty")
            ' The change flag is cleared only when the save succeeded, so closing the form will
            ' prompt again after a failed save.
            If blnSaved = True Then blnDataChange = False
            If blnSaved = True Then
                MsgBox("Saved Successfully")
            Else
                MsgBox("Data Not Saved")
            End If
        End If
L0:
        Exit Sub
L1:
        ' A runtime error is only logged, so in that case the user sees neither the success nor
        ' the failure message.
        LogError(Err.Description, "frmNoteRelatedParties_btnSave_Click")
        Resume L0
    End Sub

    Private Sub LoadRelatedParty()
        On Error GoTo L1
        ' The loader sets blnLoadFromSave, and lblFillFrom is shown only when saved data was
        ' actually found.
        TPXBRL.LoadVerticleSpreadDetails(sprNotes_Sheet1, "NotesRelatedParty")
        If blnLoadFromSave = True Then lblFillFrom.Visible = True Else lblFillFrom.Visible = False
L0:
        Exit Sub
L1:
        LogError(Err.Description, "frmNoteRelatedParties _ LoadRelatedParty")
        Resume L0
    End Sub

    ''' <summary>
    ''' Stores a horizontal grid in which each column from 1 onward becomes one database record and
    ''' each row's Tag names the database column for its cells. The delete/select filter uses the
    ''' FYDetail argument and the global strFY, while new records take the FY argument for their FY
    ''' column.
    ''' </summary>
    Public Sub SaveHoriZontalSpreadDetails2(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal FY As String, ByVal FYDetail As String, ByVal TableNameToSave As String, ByVal introw As Integer)
        On Error GoTo L1

        Dim intSprCol As Integer
        Dim da As SqlDataAdapter
        Dim cb As SqlCommandBuilder
        Dim ds As New DataSet
        Dim dr As DataRow
        Dim dt As New DataTable
        Dim i As Integer
        ' Reset first so that every error path, which leaves through L1, ends with blnSaved False.
        blnSaved = False
        ds.Clear()
        ' A closed or broken shared connection is replaced by a new one opened from the registry
        ' connection string before any command runs.
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If
        ' Saving replaces rather than appends. Every stored row for this company, year detail, FY,
        ' related ID and report type is deleted first, then the grid is written back in full; the
        ' delete and the inserts run in one transaction that L1 rolls back.
        Dim blnInTransaction As Boolean = False
        ' The transaction is opened with plain T-SQL on the shared connection, so the delete and
        ' the adapter inserts that follow on that connection run inside it without a
        ' SqlTransaction object.
        Dim cmdTransaction As New SqlCommand("BEGIN TRANSACTION", cnTpXBRL)
        cmdTransaction.ExecuteNonQuery()
        blnInTransaction = True
        ' Table name, company and report type are concatenated into the SQL, while year detail, FY
        ' and related ID are bound as parameters; RelatedID is bound as the label's text.
        TPXBRL.StrSql = "Delete From " & TableNameToSave & " Where CompanyID =" & intCompanyID.ToString & " And YearDetail = @YearDetail And FY = @FY And RelatedID = @RelatedID And ReportType = " & intNatureOfReport.ToString
        Dim updateCom As New SqlCommand(TPXBRL.StrSql, cnTpXBRL)
        updateCom.Parameters.AddWithValue("@YearDetail", If(FYDetail, ""))
        updateCom.Parameters.AddWithValue("@FY", If(strFY, ""))
        updateCom.Parameters.AddWithValue("@RelatedID", lblRowID.Text)

        updateCom.ExecuteNonQuery()
        updateCom = Nothing

        ' Run right after the delete with the same filter, this select returns no rows; the table
        ' is used for its schema, so NewRow has the right columns and the command builder can
        ' derive the insert.
        TPXBRL.StrSql = "Select * From " + TableNameToSave + " Where CompanyID =" & intCompanyID.ToString & " And YearDetail = @YearDetail And FY = @FY And RelatedID = @RelatedID And ReportType = " & intNatureOfReport.ToString
        da = New SqlDataAdapter(TPXBRL.StrSql, cnTpXBRL)
        da.SelectCommand.Parameters.AddWithValue("@YearDetail", If(FYDetail, ""))
        da.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        da.SelectCommand.Parameters.AddWithValue("@RelatedID", lblRowID.Text)
        da.Fill(ds, TableNameToSave)
        dt = ds.Tables(TableNameToSave)
        ' Column 0 is never stored. For example, with ColumnCount 4, columns 1, 2 and 3 give three
        ' new records.
        For intSprCol = 1 To Spread.ColumnCount - 1


            dr = dt.NewRow
            dr.Item("CompanyID") = intCompanyID
            dr.Item("FY") = FY
            dr.Item("ReportType") = intNatureOfReport
            dr.Item("YearDetail") = FYDetail
            dr.Item("RelatedID") = Val(lblRowID.Text)
            For i = 1 To Spread.RowCount - 1
                ' Row 0 is skipped, and so is any row whose column-1 cell is RGB(224,224,224),
                ' whatever column is being saved. A Tag that names no table column raises an
                ' error, and L1 rolls back the whole save.
                If Spread.Cells(i, 1).BackColor <> Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte)) Then
                    dr.Item(Spread.Rows.Get(i).Tag) = Spread.Cells(i, intSprCol).Text
                End If
            Next
            dt.Rows.Add(dr)
        Next intSprCol
        ' The first builder is discarded. The one bound to da generates the INSERT used by Update
        ' for every added row.
        cb = New SqlCommandBuilder
        cb = New SqlCommandBuilder(da)
        da.Update(dt)
        cmdTransaction.CommandText = "COMMIT TRANSACTION"
        cmdTransaction.ExecuteNonQuery()
        blnInTransaction = False
        blnSaved = True
L0:
        Exit Sub
L1:
        ' Rolls back only if BEGIN succeeded and the connection is still open, then logs; blnSaved
        ' stays False.
        If blnInTransaction = True And cnTpXBRL.State = ConnectionState.Open Then
            blnInTransaction = False
            cmdTransaction.CommandText = "ROLLBACK TRANSACTION"
            cmdTransaction.ExecuteNonQuery()
        End If
        LogError(Err.Description, "frmNoteRelatedParties - SaveHoriZontalSpreadDetails")
        Resume L0
    End Sub

    Public Sub LoadHorizontalSpreadDetails2(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal FY As String, ByVal TableNameToSave As String, ByVal introw As Integer)
        On Error GoTo L1
        Dim i As Integer
        Dim intSprCol As Integer
        Dim da As SqlDataAdapter
        Dim dr As DataRow
        Dim ds As New DataSet
        Dim dt As New DataTable
        Dim FieldName As String

        ' Reset so callers see True only when at least one record was loaded.
        blnLoadFromSave = False

        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If

        TPXBRL.StrSql = "Select * From " + TableNameToSave + " Where CompanyID =" & intCompanyID.ToString & " And YearDetail = @YearDetail And FY = @FY And ReportType = " & intNatureOfReport.ToString & " And RelatedID = @RelatedID Order by ID"
        da = New SqlDataAdapter(TPXBRL.StrSql, cnTpXBRL)
        da.SelectCommand.Parameters.AddWithValue("@YearDetail", If(FY, ""))
        da.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        da.SelectCommand.Parameters.AddWithValue("@RelatedID", lblRowID.Text)
        da.Fill(ds, TableNameToSave)
        dt = ds.Tables(TableNameToSave)
        intSprCol = 1
        introw = 0
        If dt.Rows.Count > 0 Then
            ' Record n goes to column n+1. For example, three stored rows fill columns 1, 2 and 3,
            ' and further columns keep their current text.
            Do While introw <= dt.Rows.Count - 1
                dr = dt.Rows(introw)
                For i = 0 To Spread.RowCount - 1
                    ' Unlike the save, rows start at 0 and the colours are tested on the column
                    ' being filled. Cells of RGB(224,224,224) or RGB(192,192,255) are left alone,
                    ' and a DBNull value is shown as empty text.
                    If Spread.Cells(i, intSprCol).BackColor <> Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte)) Then
                        If Spread.Cells(i, intSprCol).BackColor <> Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(255, Byte)) Then
                            FieldName = Spread.Rows.Get(i).Tag.Trim
                            Spread.Cells(i, intSprCol).Text = IIf(IsDBNull(dr(FieldName)) = True, "", dr(FieldName))
                        End If
                    End If
                Next
                introw = introw + 1
                intSprCol = intSprCol + 1
            Loop
            blnLoadFromSave = True
        End If
L0:
        Exit Sub
L1:
        LogError(Err.Description, "frmNoteRelatedPArties - LoadHorizontalSpreadDetails")
        Resume L0
    End Sub

    Private Sub btnsubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsubmit.Click
        On Error GoTo L1
        ' Saves the details grid under the year shown in lblFY, which the row-3 button click set
        ' to the current or previous year.
        TPXBRL.SaveHoriZontalSpreadDetailsWithHeader(sprRelatedParty_Sheet1, lblFY.Text, "NotesDetailsOfRelatedPartyFY12", -1)
        ' The form is marked changed whatever the save outcome, so closing it still offers to
        ' save.
        blnDataChange = True
        If blnSaved = True Then
            MsgBox("Saved Successfully")
        Else
            MsgBox("Data Not Saved")
        End If
L0:
        Exit Sub
L1:
        LogError(Err.Description, "frmNoteRelatedParties _ btnsubmit")
        Resume L0
    End Sub

    Private Sub LoadRelatedPartyDetails()
        On Error GoTo L1
        ' Uses the same table and year key as btnsubmit, so what Submit writes is what this reads
        ' back. lblFillFrom is shared with the notes load and reflects the latest load only.
        TPXBRL.LoadHorizontalSpreadDetailsWithHeader(sprRelatedParty_Sheet1, lblFY.Text, "NotesDetailsOfRelatedPartyFY12", -1)
        If blnLoadFromSave = True Then lblFillFrom.Visible = True Else lblFillFrom.Visible = False
L0:
        Exit Sub
L1:
        LogError(Err.Description, "frmNoteRelatedParties _ LoadRelatedPartyDetails")
        Resume L0
    End Sub

    Private Sub frmNoteRelatedParties_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The prompt appears only for unsaved changes on an editable form, because Save is
        ' disabled for a second instance and after a failed load. Yes goes through btnSave_Click,
        ' so if the details group is still open, it is the details that get saved.
        If blnDataChange = True AndAlso btnSave.Enabled Then
            If MsgBox("Do you want to Save the Changes Made in " + Me.Text + "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                btnSave_Click(sender, e)
            End If
        End If
        ' Clears this form's status entry on every close, whether or not anything was saved.
        TPXBRL.deleteFormStatus(Me.Name)
    End Sub

    Private Sub frmNoteRelatedParties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo L1
        frmMainForm.pnlMain.Visible = True
        lblRelatedParty.Width = frmMainForm.Width
        lblFillFrom.Width = frmMainForm.Width
        lblstatus.Width = frmMainForm.Width

        ' The form and grid gray areas take the colour held in the global intRed, intGreen and
        ' intBlue values.
        Me.BackColor = Color.FromArgb(CType(intRed, Byte), CType(intGreen, Byte), CType(intBlue, Byte))
        sprNotes_Sheet1.GrayAreaBackColor = Color.FromArgb(CType(intRed, Byte), CType(intGreen, Byte), CType(intBlue, Byte))
        sprRelatedParty_Sheet1.GrayAreaBackColor = Color.FromArgb(CType(intRed, Byte), CType(intGreen, Byte), CType(intBlue, Byte))
        sprTransactionDetails_Sheet1.GrayAreaBackColor = Color.FromArgb(CType(intRed, Byte), CType(intGreen, Byte), CType(intBlue, Byte))
        Dim i As Integer, j As Integer
        Dim strElementName As String
        Dim strstring As String = ""
        Dim intRowindex As Integer = -1
        ' For each filled notes row, the leading spaces of the element name are counted into
        ' strstring to keep indentation. For example, "   Revenue" gives three spaces and GetLabel
        ' receives "Revenue". The Tag keeps the raw untrimmed name, which EnterCell and the
        ' footnote menu later trim.
        For i = 0 To sprNotes_Sheet1.NonEmptyRowCount - 1
            strstring = ""
            strElementName = sprNotes_Sheet1.Cells(i, 0).Text
            For j = 0 To strElementName.Length - 1
                If strElementName.Substring(j, 1) = " " Then
                    strstring = strstring & " "
                Else
                    Exit For
                End If
            Next
            sprNotes_Sheet1.Cells(i, 0).Tag = strElementName
            ' The row matching the searched element is painted yellow; if several match, the last
            ' one becomes the active cell after loading.
            If strSearchedElement = strElementName.Trim Then
                sprNotes_Sheet1.Cells(i, 0).BackColor = Color.Yellow
                intRowindex = i
            End If
            sprNotes_Sheet1.Cells(i, 0).Text = GetLabel(strElementName.Trim, strstring, False)
            ' Rows whose trimmed element name appears in dtMandatory get the " -  (Mandatory)"
            ' suffix and blue text.
            If dtMandatory.Select("ElementName ='" & strElementName.Trim & "'").Length > 0 Then
                sprNotes_Sheet1.Cells(i, 0).Text() += " -  (Mandatory)"
                sprNotes_Sheet1.Cells(i, 0).ForeColor = Color.Blue
            End If
        Next
        ' Report type 0 adds Standalone and 1 adds Consolidated to the title; any other value
        ' leaves the title unchanged.
        If intNatureOfReport = 0 Then
            lblRelatedParty.Text += " ( Standalone )"
        ElseIf intNatureOfReport = 1 Then
            lblRelatedParty.Text += " ( Consolidated )"
        End If
        LoadRelatedParty()
        If Not intRowindex = -1 Then sprNotes_Sheet1.SetActiveCell(intRowindex, 1)
        ' A True status means the form is already open elsewhere: Save and Delete are disabled and
        ' the status label names that computer. Otherwise this instance records itself as the open
        ' one.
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
L0:
        Exit Sub
L1:
        LogError(Err.Description, "frmNoteRelatedParties_Load")
        ' After a load error, Save and Delete are disabled so a partly loaded form can neither
        ' save nor delete data.
        btnSave.Enabled = False
        btnDelete.Enabled = False
        Resume L0
    End Sub

    Private Sub btnPreviewPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewPrint.Click
        ' Prints the notes grid, titled with the form caption and the current financial year.
        PrintSpreadSheet(sprNotes, Me.Text + "For F.Y." + strFY, "GalreRen XBRL")
    End Sub

    Private Sub btnPreviewRelatedPartyTransaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewRelatedPartyTransaction.Click
        ' Prints the details grid with the same title as the notes print.
        PrintSpreadSheet(sprRelatedParty, Me.Text + "For F.Y." + strFY, "GalreRen XBRL")
    End Sub

    Private Sub InsertFootNoteForElementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertFootNoteForElementToolStripMenuItem.Click
        ' Footnotes are not allowed on the label column. Column 1 maps to the current year and
        ' column 2 to the previous year; any other column leaves the year label as it was.
        If sprNotes_Sheet1.ActiveColumnIndex = 0 Then Exit Sub
        grpFootNote.Visible = True
        grpFootNote.BringToFront()
        lblElementName.Text = sprNotes_Sheet1.Cells(sprNotes_Sheet1.ActiveRowIndex, 0).Tag.trim
        If sprNotes_Sheet1.ActiveColumnIndex = 1 Then
            lblFootNoteFY.Text = strFY
        ElseIf sprNotes_Sheet1.ActiveColumnIndex = 2 Then
            lblFootNoteFY.Text = strPreviousYear
        End If
        txtFootNote.Text = sprNotes_Sheet1.Cells(sprNotes_Sheet1.ActiveRowIndex, sprNotes_Sheet1.ActiveColumnIndex).Note
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The footnote is kept as the cell's Note, on whichever cell is active when OK is pressed,
        ' and is saved with the grid.
        sprNotes_Sheet1.Cells(sprNotes_Sheet1.ActiveRowIndex, sprNotes_Sheet1.ActiveColumnIndex).Note = txtFootNote.Text
        grpFootNote.Visible = False
        blnDataChange = True
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Empties the active cell's Note and marks the form changed, just like OK with empty text.
        sprNotes_Sheet1.Cells(sprNotes_Sheet1.ActiveRowIndex, sprNotes_Sheet1.ActiveColumnIndex).Note = ""
        grpFootNote.Visible = False
        blnDataChange = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Hides the footnote panel and discards the typed text without touching the cell or the
        ' change flag.
        grpFootNote.Visible = False
    End Sub

    Private Sub ViewDisclosureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewDisclosureToolStripMenuItem.Click
        ' Disclosure view is offered only for notes rows 0, 7 and 9, in column 1 or 2. The cell's
        ' Value is passed to the viewer as RTF, titled with the current or previous year to match
        ' the column.
        If sprNotes_Sheet1.ActiveRowIndex = 0 Or sprNotes_Sheet1.ActiveRowIndex = 7 Or sprNotes_Sheet1.ActiveRowIndex = 9 Then
            If sprNotes_Sheet1.ActiveColumnIndex = 1 Then
                frmDisclosure.Show()
                frmDisclosure.BringToFront()
                frmDisclosure.Text = " Disclosure : " & Me.Text & " For F.Y. " & strFY
                frmDisclosure.rtxtDisclosure.Rtf = sprNotes_Sheet1.Cells(sprNotes_Sheet1.ActiveRowIndex, 1).Value
            ElseIf sprNotes_Sheet1.ActiveColumnIndex = 2 Then
                frmDisclosure.Show()
                frmDisclosure.BringToFront()
                frmDisclosure.Text = " Disclosure : " & Me.Text & " For F.Y. " & strPreviousYear
                frmDisclosure.rtxtDisclosure.Rtf = sprNotes_Sheet1.Cells(sprNotes_Sheet1.ActiveRowIndex, 2).Value
            End If
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        On Error GoTo L1
        ' Deletes, without a transaction, the rows for this company, current FY and report type
        ' from all three tables, whatever their year detail or related ID.
        If MsgBox("Do you want to delete All Data saved in the " & lblRelatedParty.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
                cnTpXBRL = New SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If
            TPXBRL.StrSql = "Delete From [NotesRelatedParty] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString
            Dim updateCom As New SqlCommand(TPXBRL.StrSql, cnTpXBRL)
            updateCom.Parameters.AddWithValue("@FY", If(strFY, ""))
            updateCom.ExecuteNonQuery()
            updateCom = Nothing
            TPXBRL.StrSql = "Delete From [NotesDetailsOfRelatedPartyFY12] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString
            updateCom = New SqlCommand(TPXBRL.StrSql, cnTpXBRL)
            updateCom.Parameters.AddWithValue("@FY", If(strFY, ""))
            updateCom.ExecuteNonQuery()
            updateCom = Nothing
            TPXBRL.StrSql = "Delete From [NotesDetailsOfRelatedPartyTransactionFY12] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString
            updateCom = New SqlCommand(TPXBRL.StrSql, cnTpXBRL)
            updateCom.Parameters.AddWithValue("@FY", If(strFY, ""))
            updateCom.ExecuteNonQuery()
            updateCom = Nothing

            ' Clears data from column 1 onward of the notes grid, so the element labels in column
            ' 0 survive.
            sprNotes_Sheet1.ClearRange(0, 1, sprNotes_Sheet1.RowCount, sprNotes_Sheet1.ColumnCount - 1, True)
            ClearSpread(sprRelatedParty_Sheet1)
            ClearSpread(sprTransactionDetails_Sheet1)
            MsgBox("Data Deleted Successfully", MsgBoxStyle.Information)
            lblFillFrom.Visible = False
        End If
L0:
        Exit Sub
L1:
        LogError(Err.Description, "frmNoteRelatedParties - btnDelete_Click")
        Resume L0
    End Sub

    ''' <summary>
    ''' Blanks every cell except those coloured RGB(192,192,255); the loader skips the same colour,
    ''' so those cells keep their text through clear and reload.
    ''' </summary>
    Private Sub ClearSpread(ByRef Spread As FarPoint.Win.Spread.SheetView)
        Dim i, j As Integer
        For i = 0 To Spread.RowCount - 1
            For j = 0 To Spread.ColumnCount - 1
                If Not Spread.Cells(i, j).BackColor = (Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(255, Byte))) Then
                    Spread.Cells(i, j).Text = ""
                End If
            Next
        Next
    End Sub

    Private Sub sprNotes_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprNotes.ButtonClicked
        Dim sprNote As New FarPoint.Win.Spread.FpSpread

        ' Only the button cells of row 3 react. Column 1 selects the current year and column 2 the
        ' previous year, and that year becomes the key for loading and submitting the details.
        Select Case e.Row
            Case 3
                sprNote = sprNotes
                Select Case e.Column
                    Case 1
                        DiscloserFY = strFY
                    Case 2
                        DiscloserFY = strPreviousYear
                End Select
        End Select
        If (e.Column = 1 Or e.Column = 2) And e.Row = 3 Then
            grpDetailsOfRelatedParty.Visible = True
            grpDetailsOfRelatedParty.BringToFront()
            grpDetailsOfRelatedParty.Width = frmMainForm.Width - 20
            sprRelatedParty.Width = grpDetailsOfRelatedParty.Width - 40
            lblFY.Text = DiscloserFY
            ' Cleared before loading so a year with no saved details shows an empty grid rather
            ' than the values left from the other year.
            ClearSpread(sprRelatedParty_Sheet1)
            LoadRelatedPartyDetails()
        End If
    End Sub

    Private Sub sprNotes_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprNotes.CellDoubleClick
        ' A double-click on any non-label cell passes that cell's position to
        ' XBRLCostAudit.LoadExcelData.
        If Not e.Column = 0 Then XBRLCostAudit.LoadExcelData(sprNotes_Sheet1, e.Row, e.Column)
    End Sub

    Private Sub sprNotes_EditChange(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprNotes.EditChange
        ' Any edit marks the form changed. For PeachPuff cells, the text is mirrored into
        ' txtNotetext so it can be edited there and written back with Refresh.
        blnDataChange = True
        txtNotetext.Text = ""
        Select Case e.Column
            Case 1
                If sprNotes_Sheet1.Cells(e.Row, 1).BackColor = Color.PeachPuff Then
                    txtNotetext.Text = ""
                    txtNotetext.Text = sprNotes_Sheet1.Cells(e.Row, 1).Text
                End If
            Case 2
                If sprNotes_Sheet1.Cells(e.Row, 2).BackColor = Color.PeachPuff Then
                    txtNotetext.Text = ""
                    txtNotetext.Text = sprNotes_Sheet1.Cells(e.Row, 2).Text
                End If
        End Select

    End Sub

    Private Sub sprNotes_EnterCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EnterCellEventArgs) Handles sprNotes.EnterCell
        ' A header position (row -1) is ignored. Rule and definition text are looked up by the
        ' trimmed element name stored in column 0's Tag.
        If e.Row = -1 Then Exit Sub
        Dim elementid As String = ""
        elementid = (sprNotes_Sheet1.Cells(e.Row, 0).Tag.Trim)
        If elementid <> "" Then
            txtRule.Text = TPXBRL.LoadRule(elementid, False)
            txtDefination.Text = TPXBRL.LoadLabelDefination(elementid, False)

        End If
        txtNotetext.Text = ""
        ' Uses the grid's active cell rather than the event row and column to decide what
        ' txtNotetext shows.
        Select Case sprNotes_Sheet1.ActiveColumnIndex
            Case 1
                If sprNotes_Sheet1.Cells(sprNotes_Sheet1.ActiveRowIndex, 1).BackColor = Color.PeachPuff Then
                    txtNotetext.Text = ""
                    txtNotetext.Text = sprNotes_Sheet1.Cells(sprNotes_Sheet1.ActiveRowIndex, 1).Text
                End If
            Case 2
                If sprNotes_Sheet1.Cells(sprNotes_Sheet1.ActiveRowIndex, 2).BackColor = Color.PeachPuff Then
                    txtNotetext.Text = ""
                    txtNotetext.Text = sprNotes_Sheet1.Cells(sprNotes_Sheet1.ActiveRowIndex, 2).Text
                End If
        End Select
    End Sub

    Private Sub sprNotes_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprNotes.KeyDown
        Dim introwindex As Integer
        Dim intcolumnindex As Integer
        introwindex = sprNotes_Sheet1.ActiveRowIndex
        intcolumnindex = sprNotes_Sheet1.ActiveColumnIndex
        ' Delete or Escape empties the active cell only when it is selected and unlocked; this
        ' does not set blnDataChange.
        If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Escape Then
            If sprNotes_Sheet1.IsSelected(introwindex, intcolumnindex) Then
                If sprNotes_Sheet1.Cells(introwindex, intcolumnindex).Locked = False Then
                    sprNotes_Sheet1.Cells(introwindex, intcolumnindex).ResetText()
                End If
            End If
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        If MsgBox("This will assign the text to specified Cell! Are you sure you want to assign the changed text.", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub

        ' After confirmation, the edited text is written back only when the active cell is
        ' PeachPuff; otherwise nothing changes and the form is not marked changed.
        If sprNotes_Sheet1.Cells(sprNotes_Sheet1.ActiveRowIndex, sprNotes_Sheet1.ActiveColumnIndex).BackColor = Color.PeachPuff Then
            sprNotes_Sheet1.Cells(sprNotes_Sheet1.ActiveRowIndex, sprNotes_Sheet1.ActiveColumnIndex).Text = txtNotetext.Text
            blnDataChange = True
        End If
    End Sub
End Class
