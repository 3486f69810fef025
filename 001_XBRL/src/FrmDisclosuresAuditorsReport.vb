' Edits the auditors' report disclosure for the current company, financial year and report type.
' The main sheet, sprDisclosure, lists element rows, and its row 0 holds rich text that is edited
' in rtxtDisclosure. Two pop-up panels hold horizontal sheets for auditor details and auditor
' opinion. Load relabels the element rows, then fills the sheet through TPXBRL helpers from the
' DisclosuresAuditorsReport table. A button cell in row 8 or row 5 opens a panel and records the
' year it shows in DiscloserFY, which that panel's save then uses. Form-status calls mark the form
' as open, so another open copy gets save and delete disabled.
Imports System.Data.SqlClient
Imports FarPoint.Win.Spread


Partial Public Class FrmDisclosuresAuditorsReport
    Inherits System.Windows.Forms.Form

#Region "Declaration"
    ''' <summary>
    ''' Unsaved-change flag that FormClosing checks; only a save whose blnSaved reads True clears
    ''' it.
    ''' </summary>
    Dim blnDataChange As Boolean
    ''' <summary>
    ''' Year shown by the open detail panel. Both panels share this one value, so it holds whichever
    ''' year was set by the panel opened last.
    ''' </summary>
    Dim DiscloserFY As String

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnViewDisclosure As System.Windows.Forms.Button
    ''' <summary>
    ''' Rich text editor whose RTF is copied into cell (0,1) on save and copied back from that cell
    ''' on load.
    ''' </summary>
    Friend WithEvents rtxtDisclosure As System.Windows.Forms.RichTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

#End Region

    Public Sub New()
        InitializeComponent()

        ' Set after InitializeComponent so the form opens as an MDI child of the default
        ' frmMainForm instance.
        Me.MdiParent = frmMainForm
    End Sub

#Region "Spreadsheet Related Codes"

    ''' <summary>
    ''' Row 8 opens the auditor details panel and row 5 the auditor opinion panel; column 1 picks
    ''' the current FY and column 2 the previous year. For example, with the opinion panel hidden,
    ''' row 5 column 2 sets DiscloserFY to strPreviousYear, clears sprAuditorOpinion and loads that
    ''' year. If the panel is already visible nothing is reloaded, so edits made in it are kept.
    ''' </summary>
    Private Sub SprDisclosuresAuditorReport_ButtonClicked(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprDisclosure.ButtonClicked
        ' Only used to reach the ActiveSheet of the chosen panel's spread; a click in any other
        ' row leaves it unused.
        Dim sender1 As New FarPoint.Win.Spread.FpSpread
        Select Case e.Row
            Case 8
                sender1 = SprDetailsAuditor
                Select Case e.Column
                    ' DiscloserFY changes only while the panel is closed, so an open panel keeps
                    ' the year it was loaded for. The panel save buttons use that year.
                    Case 1 : If PanelAuditor.Visible = False Then DiscloserFY = TPXBRL.strFY
                    Case 2 : If PanelAuditor.Visible = False Then DiscloserFY = TPXBRL.strPreviousYear
                End Select

                If PanelAuditor.Visible = False Then
                    PanelAuditor.Visible = True
                    PanelAuditor.BringToFront()
                    ' Widths are recomputed from the main form on each opening, so a resized main
                    ' window takes effect the next time a panel opens.
                    PanelAuditor.Width = frmMainForm.Width - 20
                    SprDetailsAuditor.Width = PanelAuditor.Width - 40
                    lblFY.Text = DiscloserFY
                    ' The sheet is cleared before loading so cells from a previously shown year do
                    ' not survive where the new year has no value.
                    ClearSpread1(sender1.ActiveSheet)
                    TPXBRL.LoadHorizontalSpreadDetails(SprDetailsAuditor_Sheet1, DiscloserFY, "DetailsAuditorFY12")
                End If

            Case 5
                sender1 = sprAuditorOpinion
                Select Case e.Column
                    Case 1 : If PanelAuditorOpinion.Visible = False Then DiscloserFY = TPXBRL.strFY
                    Case 2 : If PanelAuditorOpinion.Visible = False Then DiscloserFY = TPXBRL.strPreviousYear
                End Select

                If PanelAuditorOpinion.Visible = False Then
                    PanelAuditorOpinion.Visible = True
                    PanelAuditorOpinion.Width = frmMainForm.Width - 20
                    sprAuditorOpinion.Width = PanelAuditorOpinion.Width - 40
                    PanelAuditorOpinion.BringToFront()
                    lblFY1.Text = DiscloserFY
                    TPXBRL.ClearSpread(sender1.ActiveSheet, 0)
                    ' Called with the opinion sheet, DiscloserFY and the DetailsAuditorOpinionFY12
                    ' table name, matching what btnSaveAuditorOpinion later writes back.
                    LoadHorizontalSpreadDetails2(sprAuditorOpinion_Sheet1, DiscloserFY, "DetailsAuditorOpinionFY12", 0)
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Blanks the text of each cell in the rectangle from (0,0) to the last non-empty row and
    ''' column, column 0 included. Notes, colours and cells outside that rectangle stay as they are;
    ''' on an empty sheet both loops run zero times.
    ''' </summary>
    Private Sub ClearSpread1(ByRef Spread As SheetView)
        For rowcount As Integer = 0 To Spread.NonEmptyRowCount - 1
            For columncount As Integer = 0 To Spread.NonEmptyColumnCount - 1
                Spread.Cells(rowcount, columncount).Text = ""
            Next
        Next
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Any runtime error jumps to the log call, which skips both messages and leaves
        ' blnDataChange unchanged, so FormClosing treats the save as failed.
        On Error GoTo err_Renamed
        ' Row 0 is hidden; its text block is typed in rtxtDisclosure and saved as its RTF.
        sprDisclosure_Sheet1.Cells(0, 1).Value = rtxtDisclosure.Rtf
        TPXBRL.SaveVerticleSpreadDetails(sprDisclosure_Sheet1, "[DisclosuresAuditorsReport]")
        ' The flag is cleared only when blnSaved is True, so a failed save still prompts on close.
        If TPXBRL.blnSaved = True Then
            blnDataChange = False
            MsgBox("Saved Successfully")
        Else
            MsgBox("Data Not Saved")
        End If
        Exit Sub
err_Renamed:
        Errors.LogError(Err.Description, "frmDisclosureAuditorReport_btnSave_Click")
    End Sub

#End Region

    Private Sub FrmDisclosuresAuditorsReport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' blnDataChange is set by btnRefresh and by typing in rtxtDisclosure, and cleared by btnSave.
        If blnDataChange = True AndAlso btnSave.Enabled = True Then
            If MsgBox("Do you want to Save the Changes Made in " & Me.Text & "?", vbQuestion + vbYesNo) = vbYes Then
                ' btnSave_Click ignores its arguments, so the closing event's sender and args are
                ' passed through only to match its signature.
                btnSave_Click(sender, e)
                ' A failed save keeps the flag set and the form open.
                If blnDataChange = True Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If
        ' Runs whenever closing goes ahead, including when the user answers No, removing the open
        ' mark that Load registered under the form's name.
        Call TPXBRL.deleteFormStatus(Me.Name)
    End Sub

    Private Sub FrmDisclosuresAuditorsReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo err_Renamed
        frmMainForm.pnlMain.Visible = True
        ' The same TPXBRL colour is applied to the form and to the gray area of all three sheets,
        ' so empty sheet space blends with the form background.
        Me.BackColor = System.Drawing.Color.FromArgb(TPXBRL.intRed, TPXBRL.intGreen, TPXBRL.intBlue)
        Me.sprAuditorOpinion_Sheet1.GrayAreaBackColor = System.Drawing.Color.FromArgb(TPXBRL.intRed, TPXBRL.intGreen, TPXBRL.intBlue)
        Me.SprDetailsAuditor_Sheet1.GrayAreaBackColor = System.Drawing.Color.FromArgb(TPXBRL.intRed, TPXBRL.intGreen, TPXBRL.intBlue)
        Me.sprDisclosure_Sheet1.GrayAreaBackColor = System.Drawing.Color.FromArgb(TPXBRL.intRed, TPXBRL.intGreen, TPXBRL.intBlue)

        Me.lblAuditorsReport.Width = frmMainForm.Width
        lblFillFrom.Width = frmMainForm.Width

        lblstatus.Width = frmMainForm.Width
        lblstatus.Location = New Point(0, lblstatus.Location.Y)

        Dim ItemX As Integer
        Dim intSearchedRowIndex As Integer
        Dim intTemp As Integer
        Dim StrFootNote As String = ""
        Dim strelement As String


        TPXBRL.LockFormulaFields(sprDisclosure, 1, -1)
        ' -1 means no row matched the searched element; it gates the SetActiveCell call after
        ' loading.
        intSearchedRowIndex = -1

        ' Column 0 first holds raw element names, indented with leading spaces. Each is replaced
        ' by its label, so this loop must run only once per form instance.
        For ItemX = 0 To sprDisclosure_Sheet1.NonEmptyRowCount - 1
            StrFootNote = ""
            strelement = sprDisclosure_Sheet1.Cells(ItemX, 0).Text
            ' Counts the leading spaces into StrFootNote. For example, "   AuditorName" gives
            ' three spaces, which are passed to GetLabel with the trimmed name "AuditorName".
            For intTemp = 0 To strelement.Length - 1
                If strelement.Substring(intTemp, 1) = " " Then
                    StrFootNote = StrFootNote & " "
                Else
                    Exit For
                End If
            Next
            ' The raw name is kept in Tag before Text is overwritten with the label. EnterCell and
            ' the footnote menu read Tag.Trim to recover the element name.
            sprDisclosure_Sheet1.Cells(ItemX, 0).Tag = strelement
            ' Every matching row is highlighted, but only the last match becomes the active cell.
            If TPXBRL.strSearchedElement = strelement.Trim Then
                sprDisclosure_Sheet1.Cells(ItemX, 0).BackColor = Color.Yellow
                intSearchedRowIndex = ItemX
            End If
            sprDisclosure_Sheet1.Cells(ItemX, 0).Text = TPXBRL.GetLabel(strelement.Trim, StrFootNote, False)

            ' Any row in dtMandatory with this element name appends " -  (Mandatory)" to the label
            ' and turns it blue.
            Dim DRMandatory As DataRow() = TPXBRL.dtMandatory.Select("ElementName ='" & strelement.Trim & "'")
            If DRMandatory.Length > 0 Then
                sprDisclosure_Sheet1.Cells(ItemX, 0).Text = sprDisclosure_Sheet1.Cells(ItemX, 0).Text & " -  (Mandatory)"
                sprDisclosure_Sheet1.Cells(ItemX, 0).ForeColor = Color.Blue
            End If
        Next

        ' 0 and 1 are the same values written as ReportType by the delete and save queries; any
        ' other value leaves the title unchanged.
        If TPXBRL.intNatureOfReport = 0 Then
            lblAuditorsReport.Text = lblAuditorsReport.Text & " " & "( Standalone )"
        ElseIf TPXBRL.intNatureOfReport = 1 Then
            lblAuditorsReport.Text = lblAuditorsReport.Text & " " & "( Consolidated )"
        End If

        ' The data load clears only columns 1 onward, so the labels built above survive it.
        Call LoadDisclosuresAuditorsReport()

        If intSearchedRowIndex <> -1 Then
            sprDisclosure_Sheet1.SetActiveCell(intSearchedRowIndex, 1)
        End If

        ' When GetFormStatus reports the form already open, this copy gets save and delete
        ' disabled and does not register itself.
        If TPXBRL.GetFormStatus(Me.Name) = True Then
            btnSave.Enabled = False
            btnDelete.Enabled = False
            lblstatus.Visible = True
            lblstatus.ForeColor = Color.Red
            lblstatus.Text = "This form is already open in " & TPXBRL.UserCompName
        Else
            TPXBRL.setFormStatus(Me.Name, Me)
            lblstatus.Visible = False
        End If
        Exit Sub
' Any setup error also disables save and delete, whatever stage Load had reached.
err_Renamed:
        Errors.LogError(Err.Description, "FrmDisclosuresAuditorsReport_Load")
        btnSave.Enabled = False
        btnDelete.Enabled = False
    End Sub

    Private Sub LoadDisclosuresAuditorsReport()
        On Error GoTo err_Renamed
        ' Clears data only (last argument True), from row 0 and column 1, across every non-empty
        ' row and all columns but the first. For example, with 20 non-empty rows and 3 columns,
        ' this clears rows 0–19 in columns 1 and 2 and keeps their formatting.
        sprDisclosure_Sheet1.ClearRange(0, 1, sprDisclosure_Sheet1.NonEmptyRowCount, sprDisclosure_Sheet1.ColumnCount - 1, True)
        TPXBRL.LoadVerticleSpreadDetails(sprDisclosure_Sheet1, "[DisclosuresAuditorsReport]")
        ' Only when blnLoadFromSave reads True is the RTF in cell (0,1) pushed into
        ' rtxtDisclosure; otherwise the editor keeps its current text.
        If TPXBRL.blnLoadFromSave = True Then
            rtxtDisclosure.Rtf = sprDisclosure_Sheet1.Cells(0, 1).Value
            lblFillFrom.Visible = True
        Else
            lblFillFrom.Visible = False
        End If

        Exit Sub
err_Renamed:
        Errors.LogError(Err.Description, "LoadDisclosuresAuditorsReport")
    End Sub

    ''' <summary>
    ''' Saves the details panel under DiscloserFY. It does not touch blnDataChange, so panel saves
    ''' never affect the closing prompt.
    ''' </summary>
    Private Sub BtnDetailSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDetailSave.Click
        TPXBRL.SaveHoriZontalSpreadDetailsWithHeader(SprDetailsAuditor_Sheet1, DiscloserFY, "DetailsAuditorFY12", -1)
        If TPXBRL.blnSaved = True Then
            MsgBox("Saved Successfully")
        Else
            MsgBox("Data Not Saved")
        End If
    End Sub

    ''' <summary>
    ''' Reloads the details sheet for DiscloserFY without clearing it first, unlike the
    ''' panel-opening path.
    ''' </summary>
    Private Sub LoadDetailsRegardingAuditors()
        On Error GoTo err_Renamed
        TPXBRL.LoadHorizontalSpreadDetails(SprDetailsAuditor_Sheet1, DiscloserFY, "DetailsAuditorFY12")
        Exit Sub
err_Renamed:
        Errors.LogError(Err.Description, "FrmDisclosuresAuditorsReport _ LoadDetailsRegardingAuditors")
    End Sub

    ''' <summary>
    ''' Moving forward past the last cell adds one row to the details sheet so entry can go on;
    ''' moving backward adds nothing.
    ''' </summary>
    Private Sub SprDetailsAuditor_Advance(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.AdvanceEventArgs) Handles SprDetailsAuditor.Advance
        If e.AdvanceNext = True Then
            SprDetailsAuditor_Sheet1.RowCount = SprDetailsAuditor_Sheet1.RowCount + 1
        End If
    End Sub


    Private Sub sprDisclosure_EnterCell(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.EnterCellEventArgs) Handles sprDisclosure.EnterCell
        ' Row -1 is a header position with no element, so nothing is looked up.
        If e.Row = -1 Then Exit Sub
        Dim strelement As String = ""

        strelement = sprDisclosure_Sheet1.Cells(e.Row, 0).Tag.Trim
        ' A row with a blank Tag leaves the previous rule and definition text on screen.
        If strelement <> "" Then
            txtRule.Text = TPXBRL.LoadRule(strelement, False)
            txtDefination.Text = TPXBRL.LoadLabelDefination(strelement, False)
        End If

        txtNotetext.Text = ""
        ' PeachPuff marks text cells whose contents are mirrored into txtNotetext for editing;
        ' btnRefresh writes that text back only to cells of the same colour.
        If sprDisclosure_Sheet1.Cells(sprDisclosure_Sheet1.ActiveRowIndex, sprDisclosure_Sheet1.ActiveColumnIndex).BackColor = Color.PeachPuff Then
            txtNotetext.Text = ""
            txtNotetext.Text = sprDisclosure_Sheet1.Cells(sprDisclosure_Sheet1.ActiveRowIndex, sprDisclosure_Sheet1.ActiveColumnIndex).Text
        End If

    End Sub

    Private Sub btnPreviewPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewPrint.Click
        ' The printed title joins the form caption with the current FY.
        TPXBRL.PrintSpreadSheet(sprDisclosure, Me.Text & "For F.Y." & TPXBRL.strFY, "GalreRen XBRL")
    End Sub

    Private Sub InsertFootNoteForElementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertFootNoteForElementToolStripMenuItem.Click
        ' Column 0 holds labels, so footnotes attach only to value columns.
        If sprDisclosure_Sheet1.ActiveColumnIndex = 0 Then Exit Sub
        grpFootNote.Visible = True
        grpFootNote.BringToFront()
        lblElementName.Text = sprDisclosure_Sheet1.Cells(sprDisclosure_Sheet1.ActiveRowIndex, 0).Tag.trim
        ' The FY label shows the current FY for column 1 and the previous year for column 2.
        If sprDisclosure_Sheet1.ActiveColumnIndex = 1 Then lblFootNoteFY.Text = TPXBRL.strFY
        If sprDisclosure_Sheet1.ActiveColumnIndex = 2 Then lblFootNoteFY.Text = TPXBRL.strPreviousYear

        ' The cell's existing note is loaded so it can be edited rather than retyped.
        txtFootNote.Text = sprDisclosure_Sheet1.Cells(sprDisclosure_Sheet1.ActiveRowIndex, sprDisclosure_Sheet1.ActiveColumnIndex).Note
    End Sub
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Writes to whichever cell is active now, which is the cell the footnote box opened on
        ' unless the selection has moved since.
        sprDisclosure_Sheet1.Cells(sprDisclosure_Sheet1.ActiveRowIndex, sprDisclosure_Sheet1.ActiveColumnIndex).Note = txtFootNote.Text
        grpFootNote.Visible = False
    End Sub


    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        sprDisclosure_Sheet1.Cells(sprDisclosure_Sheet1.ActiveRowIndex, sprDisclosure_Sheet1.ActiveColumnIndex).Note = ""
        grpFootNote.Visible = False
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        grpFootNote.Visible = False
    End Sub

    Private Sub ViewDisclosureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewDisclosureToolStripMenuItem.Click
        If TypeOf sprDisclosure_Sheet1.Cells(sprDisclosure_Sheet1.ActiveRowIndex, sprDisclosure_Sheet1.ActiveColumnIndex).CellType Is FarPoint.Win.Spread.CellType.RichTextCellType Then
            frmDisclosure.Show()
            frmDisclosure.BringToFront()
            frmDisclosure.rtxtDisclosure.Rtf = sprDisclosure_Sheet1.Cells(sprDisclosure_Sheet1.ActiveRowIndex, sprDisclosure_Sheet1.ActiveColumnIndex).Value
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        On Error GoTo err_Renamed
        ' The three deletes cover every row for this company, FY and report type, including detail
        ' and opinion rows of both years. They run as separate commands, so an error partway
        ' leaves earlier deletes applied and the screen uncleared.
        If MsgBox("Do you want to delete All Data saved in the form?", vbQuestion + vbYesNo) = vbYes Then
            Dim SQLCmd As SqlCommand
            ' A closed or broken shared connection is replaced and opened; an open one is reused
            ' as is.
            If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
                cnTpXBRL = New SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If

            StrSql = "Delete From [DisclosuresAuditorsReport] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString
            SQLCmd = New SqlCommand(StrSql, cnTpXBRL)
            ' A Nothing FY is sent as an empty string.
            SQLCmd.Parameters.AddWithValue("@FY", If(strFY, ""))
            SQLCmd.ExecuteNonQuery()
            SQLCmd = Nothing

            StrSql = "Delete From DetailsAuditorFY12 Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString
            SQLCmd = New SqlCommand(StrSql, cnTpXBRL)
            SQLCmd.Parameters.AddWithValue("@FY", If(strFY, ""))
            SQLCmd.ExecuteNonQuery()
            SQLCmd = Nothing

            StrSql = "Delete From DetailsAuditorOpinionFY12 Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString
            SQLCmd = New SqlCommand(StrSql, cnTpXBRL)
            SQLCmd.Parameters.AddWithValue("@FY", If(strFY, ""))
            SQLCmd.ExecuteNonQuery()
            SQLCmd = Nothing

            ' The screen is cleared only after all three deletes succeed.
            sprDisclosure_Sheet1.ClearRange(0, 1, sprDisclosure_Sheet1.NonEmptyRowCount, sprDisclosure_Sheet1.ColumnCount - 1, True)
            rtxtDisclosure.Clear()
            ClearSpread(SprDetailsAuditor_Sheet1, 0)
            ClearSpread(sprAuditorOpinion_Sheet1, 0)
            MsgBox("Data Deleted Successfully", MsgBoxStyle.Information)
            lblFillFrom.Visible = False
        End If
        Exit Sub
err_Renamed:
        Errors.LogError(Err.Description, "FrmDisclosuresAuditorsReport - btnDelete_Click")
    End Sub
    Private Sub sprDisclosure_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprDisclosure.KeyDown
        ' Catch the Delete Key when on Spreadsheet
        Dim RowIndex As Integer
        Dim ColumnIndex As Integer
        RowIndex = sprDisclosure_Sheet1.ActiveRowIndex
        ColumnIndex = sprDisclosure_Sheet1.ActiveColumnIndex
        ' Only the active cell is reset, not the whole selection, and locked cells such as labels
        ' keep their text.
        If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Escape Then
            If sprDisclosure_Sheet1.IsSelected(RowIndex, ColumnIndex) And sprDisclosure_Sheet1.Cells(RowIndex, ColumnIndex).Locked = False Then
                sprDisclosure_Sheet1.Cells(RowIndex, ColumnIndex).ResetText()
            End If
        End If
    End Sub

    Private Sub SprDetailsAuditor_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SprDetailsAuditor.KeyDown
        ' Catch the Delete Key when on Spreadsheet
        Dim RowIndex As Integer
        Dim ColumnIndex As Integer
        RowIndex = SprDetailsAuditor_Sheet1.ActiveRowIndex
        ColumnIndex = SprDetailsAuditor_Sheet1.ActiveColumnIndex
        If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Escape Then
            If SprDetailsAuditor_Sheet1.IsSelected(RowIndex, ColumnIndex) And SprDetailsAuditor_Sheet1.Cells(RowIndex, ColumnIndex).Locked = False Then
                SprDetailsAuditor_Sheet1.Cells(RowIndex, ColumnIndex).ResetText()
            End If
        End If
    End Sub

    Private Sub SprDetailsAuditor_CellClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles SprDetailsAuditor.CellClick

    End Sub

    Private Sub sprDisclosure_EditChange(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprDisclosure.EditChange
        txtNotetext.Text = ""
        ' Only column 1 PeachPuff cells are mirrored live while typing; any other edit just
        ' empties txtNotetext.
        Select Case e.Column
            Case 1
                If sprDisclosure_Sheet1.Cells(e.Row, 1).BackColor = Color.PeachPuff Then
                    txtNotetext.Text = ""
                    txtNotetext.Text = sprDisclosure_Sheet1.Cells(e.Row, 1).Text
                End If
        End Select
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Cancel exits; OK writes only when the active cell is PeachPuff, and only then marks data
        ' as changed.
        If MsgBox("This will assign the text to specified Cell! Are you sure you want to assign the changed text.", MsgBoxStyle.OkCancel) = vbCancel Then Exit Sub
        If sprDisclosure_Sheet1.Cells(sprDisclosure_Sheet1.ActiveRowIndex, sprDisclosure_Sheet1.ActiveColumnIndex).BackColor = Color.PeachPuff Then
            sprDisclosure_Sheet1.Cells(sprDisclosure_Sheet1.ActiveRowIndex, sprDisclosure_Sheet1.ActiveColumnIndex).Text = txtNotetext.Text
            blnDataChange = True
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Hiding the panel discards nothing saved, but the next opening clears and reloads it, so
        ' unsaved panel edits are lost.
        PanelAuditor.Visible = False
    End Sub

    Private Sub btnCloseAuditorOpinion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseAuditorOpinion.Click
        PanelAuditorOpinion.Visible = False
    End Sub

    ''' <summary>
    ''' Replaces the stored opinion rows for DiscloserFY: deletes them, reads the same now-empty
    ''' selection to get the table schema, builds one new row per sheet column, then inserts them
    ''' through a command builder.
    ''' </summary>
    Private Sub btnSaveAuditorOpinion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAuditorOpinion.Click
        On Error GoTo err_Renamed
        Dim ColumnX As Integer
        Dim RowX As Integer
        Dim dsAuditorOpinion As New DataSet
        Dim adpAuditorOpinion As SqlDataAdapter
        Dim drAuditorOpinion As DataRow
        Dim dtAuditorOpinion As New DataTable

        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If
        Dim Cmd As SqlCommand
        ' The delete and the insert are separate steps with no transaction, so an error after this
        ' line leaves that year with no opinion rows.
        StrSql = "Delete From  DetailsAuditorOpinionFY12 Where CompanyID =" & intCompanyID.ToString & " And YearDetail = @YearDetail And FY = @FY And ReportType = " & intNatureOfReport.ToString
        Cmd = New SqlCommand(StrSql, cnTpXBRL)
        Cmd.Parameters.AddWithValue("@YearDetail", If(DiscloserFY, ""))
        Cmd.Parameters.AddWithValue("@FY", If(strFY, ""))
        Cmd.ExecuteNonQuery()
        Cmd = Nothing

        ' This select normally returns no rows; it gives the DataTable its columns and gives the
        ' adapter a select command the builder can derive an INSERT from.
        StrSql = "Select * From DetailsAuditorOpinionFY12 Where CompanyID =" & intCompanyID.ToString & " And YearDetail = @YearDetail And FY = @FY And ReportType = " & intNatureOfReport.ToString
        adpAuditorOpinion = New SqlDataAdapter(StrSql, cnTpXBRL)
        adpAuditorOpinion.SelectCommand.Parameters.AddWithValue("@YearDetail", If(DiscloserFY, ""))
        adpAuditorOpinion.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        adpAuditorOpinion.Fill(dsAuditorOpinion, "DetailsAuditorOpinionFY12")
        dtAuditorOpinion = dsAuditorOpinion.Tables("DetailsAuditorOpinionFY12")
        ' One database row per sheet column. Columns 1–4 map to the favourable, unfavourable,
        ' disclaimer and not-applicable members; for example, a 5-column sheet inserts four rows.
        For ColumnX = 1 To sprAuditorOpinion_Sheet1.ColumnCount - 1
            drAuditorOpinion = dtAuditorOpinion.NewRow
            drAuditorOpinion("CompanyID") = intCompanyID
            drAuditorOpinion("FY") = strFY
            drAuditorOpinion("ReportType") = intNatureOfReport
            drAuditorOpinion("YearDetail") = DiscloserFY
            If ColumnX = 1 Then
                drAuditorOpinion("MemberName") = "AuditorsFavourableRemarkMember"
            ElseIf ColumnX = 2 Then
                drAuditorOpinion("MemberName") = "AuditorsUnfavourableRemarkMember"
            ElseIf ColumnX = 3 Then
                drAuditorOpinion("MemberName") = "AuditorsDisclaimerRemarkMember"
            ElseIf ColumnX = 4 Then
                drAuditorOpinion("MemberName") = "ClauseNotApplicableMember"
            End If
            For RowX = 0 To sprAuditorOpinion_Sheet1.RowCount - 1
                ' Rows whose column-1 cell is gray (224,224,224) are skipped for every column, and
                ' single cells coloured (192,192,255) are skipped too. Each remaining cell's text
                ' goes into the column named by its row header Tag.
                If sprAuditorOpinion_Sheet1.Cells(RowX, 1).BackColor <> Color.FromArgb(224, 224, 224) Then
                    If sprAuditorOpinion_Sheet1.Cells(RowX, ColumnX).BackColor <> System.Drawing.Color.FromArgb(192, 192, 255) Then
                        drAuditorOpinion(sprAuditorOpinion_Sheet1.RowHeader.Rows(RowX).Tag) = sprAuditorOpinion_Sheet1.Cells(RowX, ColumnX).Text
                    End If
                End If
            Next
            dtAuditorOpinion.Rows.Add(drAuditorOpinion)
        Next ColumnX
        Dim cmdBuilder As SqlCommandBuilder
        cmdBuilder = New SqlCommandBuilder
        ' The builder must be attached to the adapter before Update so that the added rows get an
        ' INSERT command.
        cmdBuilder = New SqlCommandBuilder(adpAuditorOpinion)
        adpAuditorOpinion.Update(dtAuditorOpinion)
        ' Shown once Update returns; any error goes only to the log, with no message to the user.
        MsgBox("Saved")
        Exit Sub
err_Renamed:
        Errors.LogError(Err.Description, "frmDisclosureAuditorsReport_btnSaveAuditorOpinion_Click")
        Exit Sub
    End Sub

End Class
