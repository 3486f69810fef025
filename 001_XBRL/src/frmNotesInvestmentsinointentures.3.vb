' Backs the notes screen for interests in joint ventures: it clears saved figures, runs a per-year
' disclosure grid, edits cell footnotes, shows disclosure text and starts validation. The main
' notes grid uses column 1 for the current year (strFY) and column 2 for the previous year
' (strPreviousYear), and the element name sits in the Tag of column 0. Clicking a year button in
' the notes grid sets the shared DiscloserFY, which the disclosure panel's load, save, delete and
' validate handlers then read, so that click has to come first. Edits and footnote changes raise
' the shared blnDataChange flag.
Imports System.Data
Imports System.Data.SqlClient


Partial Public Class frmNotesInvestmentsinointentures
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This subrutine enables user to delete data
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Any failure jumps to ErrHand, is logged and ends the handler quietly, so the success
        ' message and the label reset are skipped.
        On Error GoTo ErrHand
        If MsgBox("Do you want to delete All Data saved in the " & Me.lblHeading.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            'Register and check   function will not come to know database is shifted
            If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
                cnTpXBRL = New SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If
            ' Both tables are cleared for the same CompanyID, FY and ReportType. The two deletes
            ' run one after the other, so an error in the second leaves the first table's rows
            ' already removed.
            StrSql = "Delete From [NotesFinancialReportingofInterestsinJointVenturesFY12] Where CompanyID =@CompanyID And FY =@FY And ReportType = @ReportType"
            Dim cmdExec As New SqlCommand(StrSql, cnTpXBRL)
            cmdExec.Parameters.AddWithValue("@CompanyID", intCompanyID)
            ' A Nothing strFY is sent as an empty string.
            cmdExec.Parameters.AddWithValue("@FY", If(strFY, ""))
            cmdExec.Parameters.AddWithValue("@ReportType", intNatureOfReport)
            cmdExec.ExecuteNonQuery()
            cmdExec = Nothing
            StrSql = "Delete From [NotesFinancialReportingofInterestsinJointVenturesDiscloserFY12] Where CompanyID =@CompanyID And FY =@FY And ReportType = @ReportType"
            cmdExec = New SqlCommand(StrSql, cnTpXBRL)
            cmdExec.Parameters.AddWithValue("@CompanyID", intCompanyID)
            cmdExec.Parameters.AddWithValue("@FY", If(strFY, ""))
            cmdExec.Parameters.AddWithValue("@ReportType", intNatureOfReport)
            cmdExec.ExecuteNonQuery()
            cmdExec = Nothing
            ' Only the on-screen grids are blanked here, and ClearSpread leaves lavender-marked
            ' cells alone.
            ClearSpread(sprNotes_Sheet1)
            ClearSpread(sprInvestmentsInJoint_sheet1)
            MsgBox("Data Deleted Successfully", MsgBoxStyle.Information)
            lblFillFrom.Visible = False
        End If
ExitHere:
        Exit Sub
ErrHand:
        LogError(Err.Description, "frmNotesInvestmentsinointentures - btnDelete_Click")
        Resume ExitHere
    End Sub

    Private Sub sprInvestmentsInJoint_Advance(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.AdvanceEventArgs) Handles sprInvestmentsInJoint.Advance
        ' When navigation moves forward past the sheet's edge, one row is added so entry can go on
        ' without a menu action.
        If e.AdvanceNext = True Then
            sprInvestmentsInJoint_sheet1.RowCount = sprInvestmentsInJoint_sheet1.RowCount + 1
        End If
    End Sub

    ''' <summary>
    ''' This subrutine will load data from excel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sprInvestmentsInJoint_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprInvestmentsInJoint.CellDoubleClick
        ' Double-clicking column 0 does nothing; any other cell is filled through LoadExcelData.
        If e.Column <> 0 Then
            LoadExcelData(sprInvestmentsInJoint_sheet1, e.Row, e.Column)
        End If
    End Sub

    Private Sub sprInvestmentsInJoint_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprInvestmentsInJoint.EditChange
        blnDataChange = True
    End Sub

    Private Sub sprInvestmentsInJoint_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprInvestmentsInJoint.KeyDown
        Dim intRow As Integer, intColumn As Integer
        intRow = Me.sprInvestmentsInJoint_sheet1.ActiveRowIndex
        intColumn = Me.sprInvestmentsInJoint_sheet1.ActiveColumnIndex
        If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Escape Then
            ' Text is reset only when the active cell is selected and not locked, so protected
            ' cells keep their values.
            If Me.sprInvestmentsInJoint_sheet1.IsSelected(intRow, intColumn) And Not Me.sprInvestmentsInJoint_sheet1.Cells(intRow, intColumn).Locked = True Then
                Me.sprInvestmentsInJoint_sheet1.Cells(intRow, intColumn).ResetText()
            End If
        End If
    End Sub
    ''' <summary>
    ''' This subrutine will show the discloser of joint ventures for the selected year
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sprNotes_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprNotes.ButtonClicked
        ' If row 1 of the clicked year column reads "No", the panel is neither opened nor
        ' reloaded.
        If Trim(sprNotes_Sheet1.Cells(1, e.Column).Text) = "No" Then Exit Sub
        ' The previous year is kept so a reload happens only when the year actually changes.
        Dim strOldFY As String = DiscloserFY
        Select Case e.Column
            Case 1
                DiscloserFY = strFY
            Case 2
                DiscloserFY = strPreviousYear
        End Select
        ' Sizing and loading happen when the panel is shown or the year changes; while it is open
        ' on the same year, the grid is not reloaded.
        If grpDiscloser.Visible = False Or strOldFY <> DiscloserFY Then
            grpDiscloser.Visible = True
            grpDiscloser.BringToFront()
            ' Sizes follow the main form, e.g. a main form 1000 wide gives a panel of 980 and a
            ' grid of 940.
            grpDiscloser.Width = frmMainForm.Width - 20
            sprInvestmentsInJoint.Width = grpDiscloser.Width - 40
            grpDiscloser.Text = "Discloser of Interest in Significant Joint Ventures For FY : " & DiscloserFY
            ClearSpread(sprInvestmentsInJoint_sheet1)
            LoadHorizontalSpreadDetailsWithHeader(sprInvestmentsInJoint_sheet1, DiscloserFY, "NotesFinancialReportingofInterestsinJointVenturesDiscloserFY12", -1)
        End If
    End Sub

    ''' <summary>
    ''' this subrutine will save data 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSaveDiscloser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveDiscloser.Click
        ' Success is read from the shared blnSaved flag after the save call, not from a return
        ' value.
        SaveHoriZontalSpreadDetailsWithHeader(sprInvestmentsInJoint_sheet1, DiscloserFY, "NotesFinancialReportingofInterestsinJointVenturesDiscloserFY12", -1)
        If blnSaved = True Then
            MsgBox("Saved Successfully")
        Else
            MsgBox("Data Not Saved")
        End If

    End Sub
    Private Sub CloseDiscloser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseDiscloser.Click
        ' Hiding the panel keeps DiscloserFY, but because the panel is now hidden, the next
        ' year-button click reloads the grid even for the same year.
        grpDiscloser.Visible = False
    End Sub


   
    Private Sub sprNotes_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprNotes.CellDoubleClick
        If e.Column = 0 Then Exit Sub
        LoadExcelData(sprNotes_Sheet1, e.Row, e.Column)
    End Sub
    Private Sub sprNotes_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprNotes.EditChange
        blnDataChange = True
    End Sub

   
    Private Sub InsertFootNoteForElementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertFootNoteForElementToolStripMenuItem.Click
        If sprNotes_Sheet1.ActiveColumnIndex = 0 Then Exit Sub
        grpFootNote.Visible = True
        grpFootNote.BringToFront()
        ' The element name comes from the Tag on column 0 of the active row, and the year label
        ' follows the active column (1 for current, 2 for previous).
        lblElementName.Text = sprNotes_Sheet1.Cells(sprNotes_Sheet1.ActiveRowIndex, 0).Tag.trim
        If sprNotes_Sheet1.ActiveColumnIndex = 1 Then
            lblFootNoteFY.Text = strFY
        ElseIf sprNotes_Sheet1.ActiveColumnIndex = 2 Then
            lblFootNoteFY.Text = strPreviousYear
        End If
        txtFootNote.Text = sprNotes_Sheet1.Cells(sprNotes_Sheet1.ActiveRowIndex, sprNotes_Sheet1.ActiveColumnIndex).Note
    End Sub

    Private Sub ViewDisclosureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewDisclosureToolStripMenuItem.Click
        ' The viewer opens only for LightCyan cells in column 1 or 2; its caption carries the
        ' matching year and it shows the cell's text.
        If sprNotes_Sheet1.Cells(sprNotes_Sheet1.ActiveRowIndex, sprNotes_Sheet1.ActiveColumnIndex).BackColor = Color.LightCyan Then
            If sprNotes_Sheet1.ActiveColumnIndex = 1 Then
                frmDisclosure.Show()
                frmDisclosure.BringToFront()
                frmDisclosure.Text = " Disclosure : " & Text & " For F.Y. " & strFY
                frmDisclosure.rtxtDisclosure.Text = sprNotes_Sheet1.Cells(sprNotes_Sheet1.ActiveRowIndex, 1).Text
            ElseIf sprNotes_Sheet1.ActiveColumnIndex = 2 Then
                frmDisclosure.Show()
                frmDisclosure.BringToFront()
                frmDisclosure.Text = " Disclosure : " & Text & " For F.Y. " & strPreviousYear
                frmDisclosure.rtxtDisclosure.Text = sprNotes_Sheet1.Cells(sprNotes_Sheet1.ActiveRowIndex, 2).Text
            End If
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The footnote goes to whichever cell is active now, so moving the selection while the
        ' panel is open redirects it.
        sprNotes_Sheet1.Cells(sprNotes_Sheet1.ActiveRowIndex, sprNotes_Sheet1.ActiveColumnIndex).Note = txtFootNote.Text
        grpFootNote.Visible = False
        blnDataChange = True
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' An empty note removes the footnote, and the change still marks the form as modified.
        sprNotes_Sheet1.Cells(sprNotes_Sheet1.ActiveRowIndex, sprNotes_Sheet1.ActiveColumnIndex).Note = ""
        grpFootNote.Visible = False
        blnDataChange = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        grpFootNote.Visible = False
    End Sub

    ''' <summary>
    ''' This subrutine will clean data in all cells of the spread
    ''' </summary>
    ''' <param name="Spread"></param>
    ''' <remarks></remarks>
    Private Sub ClearSpread(ByRef Spread As FarPoint.Win.Spread.SheetView)
        Dim intRow As Integer, intColumn As Integer
        ' Every cell is visited. Text is wiped unless the back colour is exactly RGB(192,192,255),
        ' e.g. a cell painted that colour by the validate handler keeps its text.
        For intRow = 0 To Spread.RowCount - 1
            For intColumn = 0 To Spread.ColumnCount - 1
                If Spread.Cells(intRow, intColumn).BackColor <> Color.FromArgb(192, 192, 255) Then Spread.Cells(intRow, intColumn).Text = ""
            Next
        Next
    End Sub

    Private Sub PrintSheetToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintSheetToolStripMenuItem1.Click
        PrintSpreadSheet(sprInvestmentsInJoint, Text & "For F.Y." & strFY, "GalreRen XBRL")
    End Sub

    Private Sub DeleteRowToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem2.Click
        ' Exactly one row is removed at the active row index.
        sprInvestmentsInJoint_sheet1.Rows.Remove(sprInvestmentsInJoint_sheet1.ActiveRowIndex, 1)
    End Sub

    Private Sub sprNotes_EnterCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EnterCellEventArgs) Handles sprNotes.EnterCell
        ' Row -1 means no real row was entered.
        If e.Row = -1 Then Exit Sub
        Dim strXbrlElement As String = ""
        strXbrlElement = sprNotes_Sheet1.Cells(e.Row, 0).Tag.Trim
        ' An empty element Tag leaves the rule and definition boxes showing the previous element's
        ' text.
        If strXbrlElement <> "" Then
            txtRule.Text = LoadRule(strXbrlElement, False)
            txtDefination.Text = LoadLabelDefination(strXbrlElement, False)
        End If
    End Sub

    Private Sub btnDeleteDiscloser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteDiscloser.Click
        ' Clearing uses the year last chosen through the notes grid's year buttons.
        DeleteTableDetails(sprInvestmentsInJoint_sheet1, DiscloserFY, "NotesFinancialReportingofInterestsinJointVenturesDiscloserFY12", 0)
    End Sub

    Private Sub btnValidateData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidateData.Click
        ' While a validation result is selected, column 0 of the sheet row named in column 4 of
        ' the validation grid is painted lavender before the validation window is rebuilt.
        If blnValidateData Then
            ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, 0).BackColor = Color.FromArgb(192, 192, 255)
        End If
        frmValidation.Close()
        ' The window is closed first and shown again after ValidateSheet, so it opens with results
        ' for the notes grid.
        ValidateSheet(sprNotes_Sheet1)
        frmValidation.Show()
        frmValidation.BringToFront()
    End Sub

    Private Sub btnValidateDataDiscloser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidateDataDiscloser.Click
        ' Validation is refused when the disclosure grid has no non-empty rows.
        If Me.sprInvestmentsInJoint_sheet1.NonEmptyRowCount = 0 Then
            MsgBox("Please Enter Data and then Validate")
            Exit Sub
        End If
        If blnValidateData Then
            ' Here the marked cell is found by row (column 4) and column (column 5) from the
            ' validation grid and is reset to white.
            ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value).BackColor = Color.White
        End If
        frmValidation.Close()
        ' The disclosure grid is checked against the year in DiscloserFY.
        ValidateBSDetailTable(sprInvestmentsInJoint_sheet1, DiscloserFY)
        frmValidation.Show()
        frmValidation.BringToFront()
    End Sub

End Class
