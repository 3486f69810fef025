' Edits related-party disclosures in two FarPoint grids: a list of parties and a
' transaction-details grid shown in a group box. Clicking the button in column 8 of a party row
' opens the details panel, stores that row index in lblRowID and loads the transactions. The row
' index is then used as RelatedID when that party's transactions are deleted, and to look up the
' party's relationship during validation. The validation handlers write their findings into
' frmValidation's sheet at the shared ValidationRow counter and store the flagged cell's row and
' column so a later run can recolour it. Removing a party row also renumbers the RelatedID of the
' parties below it, so stored transactions keep matching grid row indexes.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Data.SqlClient

Partial Public Class frmNoteRelatedParties
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Year value passed as the FY/YearDetail argument to the transaction load and delete routines
    ''' and shown in lblFY3 when the panel opens.
    ''' </summary>
    Dim DiscloserFY As String

    Private Sub sprRelatedParty_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprRelatedParty.ButtonClicked
        Dim sprTemp As New FpSpread
        ' Only the button in column 8 opens the transaction panel; other button cells do nothing
        ' here.
        If e.Column = 8 Then
            ' The panel is placed at a fixed point over the form and sized to the main form's
            ' width, then raised so it covers the party grid.
            grpTransactionDetails.Location = New Point(5, 68)
            grpTransactionDetails.Visible = True
            grpTransactionDetails.BringToFront()
            grpTransactionDetails.Width = frmMainForm.Width
            ' The row index is kept as text; the deletes pass it as RelatedID and the details
            ' validation reads it back as a row index into the party grid.
            lblRowID.Text = e.Row
            lblFY3.Text = DiscloserFY
            ' Both header texts are reset to their base labels each time the panel opens, and the
            ' steps below append the party name and year to them.
            ClearSpread(sprTransactionDetails_Sheet1)
            sprTransactionDetails_Sheet1.ColumnHeader.Cells(0, 0).Text = "Description of Related Party Transaction"
            sprTransactionDetails_Sheet1.ColumnHeader.Cells(0, 1).Text = "Current Year"
            LoadHorizontalSpreadDetails2(sprTransactionDetails_Sheet1, DiscloserFY, "NotesDetailsOfRelatedPartyTransactionFY12", 0)
            ' A blank or Nothing cell compares equal to "" in VB, so a party without a name gets
            ' no suffix and ToString is never called on Nothing. For example, a party named "X
            ' Ltd" gives the header "Description of Related Party Transaction : X Ltd".
            If sprRelatedParty_Sheet1.Cells(e.Row, 0).Value <> "" Then
                sprTransactionDetails_Sheet1.ColumnHeader.Cells(0, 0).Text = sprTransactionDetails_Sheet1.ColumnHeader.Cells("Description of Related Party Transaction").Text & " : " & sprRelatedParty_Sheet1.Cells(e.Row, 0).Value.ToString
            End If
            sprTransactionDetails_Sheet1.ColumnHeader.Cells(0, 1).Text = sprTransactionDetails_Sheet1.ColumnHeader.Cells("Current Year").Text & " : " & lblFY.Text
        End If
    End Sub
    ''' <summary>
    ''' Only hides the panel; whatever is in the details grid stays there and is not saved.
    ''' </summary>
    Private Sub btnCloseDetailsOfTransaction_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCloseDetailsOfTransaction.Click
        grpTransactionDetails.Visible = False
    End Sub

    Private Sub btnSaveDetailsOfTransaction_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveDetailsOfTransaction.Click
        ' Starts at column 1, so the description column 0 is not written. The message below
        ' depends on the shared blnSaved flag as it stands right after this call.
        SaveHoriZontalSpreadDetails2(sprTransactionDetails_Sheet1, strFY, lblFY.Text, "NotesDetailsOfRelatedPartyTransactionFY12", 1)
        If blnSaved = True Then
            MsgBox("Saved Successfully")
        Else
            MsgBox("Data Not Saved")
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        frmCINDINDetails.Show()
        frmCINDINDetails.BringToFront()
    End Sub

    Private Sub sprRelatedParty_CellDoubleClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprRelatedParty.CellDoubleClick
        ' Passes the clicked row and column of the party grid to LoadExcelData.
        LoadExcelData(sprRelatedParty_Sheet1, e.Row, e.Column)
    End Sub

    Private Sub sprTransactionDetails_CellDoubleClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprTransactionDetails.CellDoubleClick
        ' Column 0 holds the element descriptions, so double-clicking it does not call
        ' LoadExcelData.
        If e.Column <> 0 Then
            LoadExcelData(sprTransactionDetails_Sheet1, e.Row, e.Column)
        End If
    End Sub

    Private Sub sprNotes_CellClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprNotes.CellClick
    End Sub
    Private Sub btnDeleteDetailsOfRelatedPartyTransaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteDetailsOfRelatedPartyTransaction.Click
        ' The party rows are deleted for lblFY's year. The second call has no prompt and no
        ' RelatedID filter, so it removes the transactions of every party for this company, year
        ' and report type.
        DeleteTableDetails(sprRelatedParty_Sheet1, lblFY.Text, "NotesDetailsOfRelatedPartyFY12", 0)
        DeleteTableDetails2(sprTransactionDetails_Sheet1, DiscloserFY, "NotesDetailsOfRelatedPartyTransactionFY12", 1)
    End Sub

    Private Sub btnDeleteDetailsOfTransaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteDetailsOfTransaction.Click
        ' Deletes only the transactions of the party whose row index is in lblRowID.
        DeleteTableDetails1(sprTransactionDetails_Sheet1, DiscloserFY, "NotesDetailsOfRelatedPartyTransactionFY12", 1)
    End Sub

    ''' <summary>
    ''' Asks for confirmation and deletes the stored rows for this company, year, FY, report type
    ''' and RelatedID. It then blanks the visible grid cells. Any error is logged, and the user gets
    ''' no message.
    ''' </summary>
    Private Sub DeleteTableDetails1(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal FY As String, ByVal TableNameToDelete As String, Optional ByVal StartColumn As Integer = 0)
        Dim i As Integer
        Dim j As Integer

        On Error GoTo Err_Handler
        If MsgBox("Do you want to delete Table Details", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = vbYes Then
            ' The shared connection is reopened from the registered connection string only when it
            ' is closed or broken; an open connection is reused.
            If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
                cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If

            ' Company and report type are concatenated as integers, and the other values are
            ' parameters. If(x, "") sends an empty string rather than Nothing, because
            ' AddWithValue with a Nothing value leaves the parameter without a value and the
            ' command fails.
            StrSql = "Delete From [" & TableNameToDelete & "] Where CompanyID =" & intCompanyID.ToString & " And YearDetail =@YearDetail And FY =@FY And ReportType = " & intNatureOfReport.ToString & " And RelatedID =@RelatedID"
            Dim cmdUpdate As New SqlClient.SqlCommand(StrSql, cnTpXBRL)
            cmdUpdate.Parameters.AddWithValue("@YearDetail", If(FY, ""))
            cmdUpdate.Parameters.AddWithValue("@FY", If(strFY, ""))
            cmdUpdate.Parameters.AddWithValue("@RelatedID", lblRowID.Text)
            cmdUpdate.ExecuteNonQuery()

            cmdUpdate = Nothing

            ' Clearing covers only the used range. Hidden columns and columns before StartColumn
            ' keep their text, so with StartColumn 1 the description labels in column 0 survive.
            For i = 0 To Spread.NonEmptyRowCount - 1
                For j = StartColumn To Spread.NonEmptyColumnCount - 1
                    If Spread.Columns.Get(j).Visible = True Then
                        Spread.Cells(i, j).Text = ""
                    Else
                    End If
                Next
            Next
            MsgBox("Data Deleted Successfully", vbInformation)
        Else
            Exit Sub
        End If
Exit_Handler:
        Exit Sub
' A failure at any step jumps here, so the remaining steps, including the grid clearing, are
' skipped and only the log records it.
Err_Handler:
        LogError(Err.Description, "frmNoteRelatedParties_DeleteTableDetails1")
        Resume Exit_Handler
    End Sub

    ''' <summary>
    ''' Same delete and clear as DeleteTableDetails1, but with no confirmation prompt, no success
    ''' message and no RelatedID filter, so it covers all parties' transactions for the year.
    ''' </summary>
    Private Sub DeleteTableDetails2(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal FY As String, ByVal TableNameToDelete As String, Optional ByVal StartColumn As Integer = 0)
        Dim i As Integer
        Dim j As Integer

        On Error GoTo Err_Handler

        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If

        StrSql = "Delete From [" & TableNameToDelete & "] Where CompanyID =" & intCompanyID.ToString & " And FY =@FY And YearDetail =@YearDetail And ReportType = " & intNatureOfReport.ToString & ""
        Dim cmdUpdate As New SqlClient.SqlCommand(StrSql, cnTpXBRL)
        cmdUpdate.Parameters.AddWithValue("@FY", If(strFY, ""))
        cmdUpdate.Parameters.AddWithValue("@YearDetail", If(FY, ""))
        cmdUpdate.ExecuteNonQuery()

        cmdUpdate = Nothing

        For i = 0 To Spread.NonEmptyRowCount - 1
            For j = StartColumn To Spread.NonEmptyColumnCount - 1
                If Spread.Columns.Get(j).Visible = True Then
                    Spread.Cells(i, j).Text = ""
                Else
                End If
            Next
        Next
Exit_Handler:
        Exit Sub
Err_Handler:
        LogError(Err.Description, "frmNoteRelatedParties_DeleteTableDetails2")
        Resume Exit_Handler
    End Sub

    Private Sub btnValidateData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnValidateData.Click
        If blnValidateData = True Then
            ' When a validation run exists, the cell whose row index is stored in column 4 of the
            ' selected finding is recoloured in column 0 of ActiveSheet before the notes sheet is
            ' validated again.
            ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, 0).BackColor = Color.FromArgb(192, 192, 255)
        End If
        frmValidation.Close()
        ValidateSheet(sprNotes_Sheet1)
        frmValidation.Show()
        frmValidation.BringToFront()
    End Sub

    Private Sub btnValidateDataRelatedPartyTransaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidateDataRelatedPartyTransaction.Click
        Dim i As Integer
        Dim blnSubsidiary As Boolean
        If blnValidateData = True Then
            ' Columns 4 and 5 of the selected finding hold the row and column of the flagged cell,
            ' which is reset to white before revalidating.
            ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value).BackColor = Color.White
        End If
        ' An empty party grid stops here, before frmValidation is closed or any check runs.
        If sprRelatedParty_Sheet1.NonEmptyRowCount = 0 Then
            MsgBox("Please Enter Data and then Validate")
            Exit Sub
        End If
        frmValidation.Close()
        ValidateBSDetailTable(sprRelatedParty_Sheet1, DiscloserFY)
        ' When row 5, column 1 of the notes sheet reads TRUE (trimmed, any case), at least one
        ' party's relationship in column 6 must be exactly "Holding company" or "Ultimate Holding
        ' company" after trimming.
        If Trim(UCase(sprNotes_Sheet1.Cells(5, 1).Text)) = "TRUE" Then
            blnSubsidiary = False
            For i = 0 To sprRelatedParty_Sheet1.NonEmptyRowCount - 1
                If Trim(sprRelatedParty_Sheet1.Cells(i, 6).Text) = "Holding company" Or Trim(sprRelatedParty_Sheet1.Cells(i, 6).Text) = "Ultimate Holding company" Then
                    blnSubsidiary = True
                    Exit For
                End If
            Next
            If blnSubsidiary = False Then
                ' The finding is appended at ValidationRow, which this handler does not reset. The
                ' sheet grows by one row only when that index is past the last row.
                If ValidationRow > frmValidation.sprvalidation_Sheet1.RowCount - 1 Then
                    frmValidation.sprvalidation_Sheet1.RowCount += 1
                End If
                frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 0).Text = "Description Of Nature Of Related Party Relationship"
                frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 1).Text = "(Holding company) or (Ultimate Holding company) should be selected in atleast one dimensional member in case Yes is selected in 'WhetherCompanyIsSubsidiaryCompany' and vice-a-versa."
                frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 2).Text = strFY
                ' Row 6, column 0 is stored as the cell a later validation run will recolour.
                frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 4).Text = 6.ToString
                frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 5).Text = 0.ToString
                frmValidation.sprvalidation_Sheet1.Rows.Get(ValidationRow).Height = frmValidation.sprvalidation_Sheet1.Rows.Get(ValidationRow).GetPreferredHeight()
                ValidationRow = ValidationRow + 1
            End If
        End If
        frmValidation.Show()
        frmValidation.BringToFront()
    End Sub

    Private Sub btnValidateDataDetailsOfTransaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidateDataDetailsOfTransaction.Click
        Dim i As Integer
        Dim blnAtleastOne As Boolean
        If blnValidateData = True Then
            ActiveSheet.Cells(frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 4).Value, frmValidation.sprvalidation_Sheet1.Cells(frmValidation.sprvalidation_Sheet1.ActiveRowIndex, 5).Value).BackColor = Color.FromArgb(192, 192, 255)
        End If
        frmValidation.Close()
        ' The counter restarts at 0, so this run's findings are written from the top of the
        ' validation sheet.
        ValidationRow = 0
        ' lblRowID.Text is converted implicitly to the party row index. For a "Key Management
        ' Personnel" party, the value in row 69 of the details grid is required.
        If sprRelatedParty_Sheet1.Cells(lblRowID.Text, 6).Text = "Key Management Personnel" And sprTransactionDetails_Sheet1.Cells(69, 1).Text = "" Then
            If ValidationRow > frmValidation.sprvalidation_Sheet1.RowCount - 1 Then
                frmValidation.sprvalidation_Sheet1.RowCount += 1
            End If
            frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 0).Text = sprTransactionDetails_Sheet1.Cells(69, 0).Text
            frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 1).Text = "Mandatory in case 'Key managerial Personnel' is selected in 'DescriptionOfNatureOfRelatedPartyRelationship'"
            frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 2).Text = strFY
            frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 4).Text = 69.ToString
            frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 5).Text = 0.ToString
            frmValidation.sprvalidation_Sheet1.Rows.Get(ValidationRow).Height = frmValidation.sprvalidation_Sheet1.Rows.Get(ValidationRow).GetPreferredHeight()
            ValidationRow = ValidationRow + 1
        End If
        'Check Atleast One Value For RelatedPartyTransactionAbstract
        For i = 0 To 63
            ' Any non-blank value in column 1 of rows 0 to 63 satisfies the at-least-one rule.
            If sprTransactionDetails_Sheet1.Cells(i, 1).Text <> "" Then
                blnAtleastOne = True
                Exit For
            End If
        Next
        If blnAtleastOne = False Then
            ' This check uses >= RowCount - 1, so it grows the sheet one row earlier than the
            ' check above. For example, with RowCount 5 and ValidationRow 4, RowCount becomes 6.
            If ValidationRow >= frmValidation.sprvalidation_Sheet1.RowCount - 1 Then
                frmValidation.sprvalidation_Sheet1.RowCount = frmValidation.sprvalidation_Sheet1.RowCount + 1
            End If
            frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 0).Text = "RelatedPartyTransactionsAbstract"
            frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 1).Text = "It is Mandatory to enter atleast one Element in RelatedPartyTransactionsAbstract"
            frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 2).Text = strFY
            frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 4).Text = 0.ToString
            frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 5).Text = 0.ToString
            frmValidation.sprvalidation_Sheet1.Rows.Get(ValidationRow).Height = frmValidation.sprvalidation_Sheet1.Rows.Get(ValidationRow).GetPreferredHeight()
            ValidationRow = ValidationRow + 1
        End If
        'Check For These elements are mandatory 72,74,75,82,83,84,85,86,88

        For i = 72 To 88
            Select Case i
                ' Only these rows between 72 and 88 are mandatory; the others in that range are
                ' skipped. Each blank one adds a finding that stores its own row index in column
                ' 4.
                Case 72, 74, 75, 82, 83, 84, 85, 86, 88
                    If sprTransactionDetails_Sheet1.Cells(i, 1).Text = "" Then
                        If ValidationRow >= frmValidation.sprvalidation_Sheet1.RowCount - 1 Then
                            frmValidation.sprvalidation_Sheet1.RowCount = frmValidation.sprvalidation_Sheet1.RowCount + 1
                        End If
                        frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 0).Text = Trim(sprTransactionDetails_Sheet1.Cells(i, 0).Text)
                        frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 1).Text = "It is Mandatory"
                        frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 2).Text = strFY
                        frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 4).Text = i.ToString
                        frmValidation.sprvalidation_Sheet1.Cells(ValidationRow, 5).Text = 0.ToString
                        frmValidation.sprvalidation_Sheet1.Rows.Get(ValidationRow).Height = frmValidation.sprvalidation_Sheet1.Rows.Get(ValidationRow).GetPreferredHeight()
                        ValidationRow = ValidationRow + 1
                    End If
            End Select
        Next
        ' Column 2 (the FY text) is hidden, and its width is added to the message column.
        frmValidation.sprvalidation_Sheet1.Columns.Get(1).Width = frmValidation.sprvalidation_Sheet1.Columns.Get(1).Width + frmValidation.sprvalidation_Sheet1.Columns.Get(2).Width
        frmValidation.sprvalidation_Sheet1.Columns.Get(2).Visible = False
        frmValidation.Show()
        frmValidation.BringToFront()
        ' ActiveSheet now points to the details grid, so the next validation's recolouring applies
        ' to this grid.
        ActiveSheet = sprTransactionDetails_Sheet1
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        ' The focused grid decides what the menu item removes.
        If Me.ActiveControl.Equals(sprRelatedParty) = True Then
            lblRowID.Text = sprRelatedParty_Sheet1.ActiveRowIndex
            ' RelatedID comes from the active row index read before the removal, and the grid row
            ' is removed only after a Yes to the prompt and a successful delete.
            DeleteTableDetailsRowWise(sprTransactionDetails_Sheet1, DiscloserFY, "NotesDetailsOfRelatedPartyTransactionFY12", 1)
        ElseIf Me.ActiveControl.Equals(sprTransactionDetails) = True Then
            ' Only the grid row is removed here; no database call is made.
            sprTransactionDetails_Sheet1.ActiveRow.Remove()
        End If
    End Sub

    ''' <summary>
    ''' Same delete as DeleteTableDetails1 but, instead of clearing the grid, moves the later
    ''' parties' transactions up one row index and removes the active party row after the delete;
    ''' a No answer deletes nothing.
    ''' </summary>
    Private Sub DeleteTableDetailsRowWise(ByRef Spread As FarPoint.Win.Spread.SheetView, ByVal FY As String, ByVal TableNameToDelete As String, Optional ByVal StartColumn As Integer = 0)
        ' Errors are logged and the sub exits. If the delete or the renumbering fails, the party
        ' row is not removed.
        On Error GoTo Err_Handler
        If MsgBox("Do you want to Delete The 'Transaction Details' of This Row", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = vbYes Then
            If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
                cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
                cnTpXBRL.Open()
            End If
            ' Deletes the stored transactions of the party at the row index in lblRowID.
            StrSql = "Delete From [" & TableNameToDelete & "] Where CompanyID =" & intCompanyID.ToString & " And YearDetail =@YearDetail And FY =@FY And ReportType = " & intNatureOfReport.ToString & " And RelatedID =@RelatedID"
            Dim cmdUpdate As New SqlClient.SqlCommand(StrSql, cnTpXBRL)
            cmdUpdate.Parameters.AddWithValue("@YearDetail", If(FY, ""))
            cmdUpdate.Parameters.AddWithValue("@FY", If(strFY, ""))
            cmdUpdate.Parameters.AddWithValue("@RelatedID", lblRowID.Text)
            cmdUpdate.ExecuteNonQuery()
            ' The parties below move up one row, and their transactions move with them to the
            ' row index one lower.
            StrSql = "Update [" & TableNameToDelete & "] Set RelatedID = CAST(RelatedID AS int) - 1 Where CompanyID = @CompanyID And YearDetail = @YearDetail And FY = @FY And ReportType = @ReportType And CAST(RelatedID AS int) > @RelatedID"
            ' For example, removing party row 2 of 5 changes stored RelatedID values 3 and 4 to 2
            ' and 3, matching the grid once row 2 is gone. The CAST expects every matching
            ' RelatedID to be numeric text.
            cmdUpdate = New SqlClient.SqlCommand(StrSql, cnTpXBRL)
            cmdUpdate.Parameters.AddWithValue("@CompanyID", intCompanyID)
            cmdUpdate.Parameters.AddWithValue("@YearDetail", If(FY, ""))
            cmdUpdate.Parameters.AddWithValue("@FY", If(strFY, ""))
            cmdUpdate.Parameters.AddWithValue("@ReportType", intNatureOfReport)
            ' Val makes the bound value numeric, so the comparison with the cast RelatedID is
            ' numeric rather than textual.
            cmdUpdate.Parameters.AddWithValue("@RelatedID", Val(lblRowID.Text))
            cmdUpdate.ExecuteNonQuery()
            cmdUpdate = Nothing
            ' The active row is the one whose index the caller copied into lblRowID, so the grid
            ' and the stored RelatedIDs shift together.
            sprRelatedParty_Sheet1.ActiveRow.Remove()
        End If
Exit_Handler:
        Exit Sub
Err_Handler:
        LogError(Err.Description, "frmNotesNonCurrentInvestment_DeleteTableDetails1")
        Resume Exit_Handler
    End Sub

    Private Sub sprRelatedParty_CellClick(sender As Object, e As CellClickEventArgs) Handles sprRelatedParty.CellClick

    End Sub
End Class
