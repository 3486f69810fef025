''' -----------------------------------------------------------------------------
''' <summary>
''' This form is used to Input Interest In Joint Ventures.
''' </summary>
''' -----------------------------------------------------------------------------
Partial Public Class frmNotesInvestmentsinointentures
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Attaches the form as an MDI child of the main form, so it opens inside that window's client
    ''' area.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        MdiParent = My.Forms.frmMainForm
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Saves Interest in Joint Ventures.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Any runtime error jumps to ErrHandler, which logs it and resumes at Handler to leave the
        ' sub. The user then sees neither save message.
        On Error GoTo ErrHandler

        ' Writes the grid's rows under this key. LoadInvestmentsInJoint reads with the same key,
        ' so the two strings must stay identical.
        TPXBRL.SaveVerticleSpreadDetails(sprNotes_Sheet1, "NotesFinancialReportingofInterestsinJointVenturesFY12")
        ' The outcome comes from the blnSaved flag that the save call sets. Only a reported
        ' success clears blnDataChange, so the closing prompt still appears after a failed save.
        If TPXBRL.blnSaved = True Then
            blnDataChange = False
            MsgBox("Saved Successfully")
        Else
            MsgBox("Data Not Saved")
        End If

Handler:
        Exit Sub
ErrHandler:
        LogError(Err.Description, "frmDiscontinuingOperations _ btnSave")
        Resume Handler
    End Sub
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Loads Interest In Joint Ventures.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Sub LoadInvestmentsInJoint()
        On Error GoTo ErrHandler
        TPXBRL.LoadVerticleSpreadDetails(sprNotes_Sheet1, "NotesFinancialReportingofInterestsinJointVenturesFY12")
        ' The label is shown only when the load reports, through blnLoadFromSave, that the data
        ' came from saved details.
        If TPXBRL.blnLoadFromSave = True Then
            lblFillFrom.Visible = True
        Else
            lblFillFrom.Visible = False
        End If

Handler:
        Exit Sub
ErrHandler:
        LogError(Err.Description, "frmNotesInvestmentsInJointVenturesOthers_ LoadInvestmentsInJointVentures")
        Resume Handler
    End Sub
    Private Sub frmNotesInvestmentsinointentures_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The user is asked to save only when there are unsaved changes and saving is enabled. A
        ' form locked by another session has btnSave disabled, so it closes without asking.
        If blnDataChange = True AndAlso btnSave.Enabled Then
            If MsgBox("Do you want to Save the Changes Made in " & Me.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                btnSave_Click(sender, e)
            End If
        End If
        ' Runs whatever the user answered, clearing the status that the Load handler registered
        ' with setFormStatus.
        TPXBRL.deleteFormStatus(Me.Name)

    End Sub
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Loads Interest In Joint Ventures.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Sub frmInvestmentsinointentures_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error GoTo ErrHandler

        frmMainForm.pnlMain.Visible = True
        lblHeading.Width = frmMainForm.Width
        lblFillFrom.Width = frmMainForm.Width
        lblstatus.Width = frmMainForm.Width
        lblstatus.Location = New System.Drawing.Point(0, lblstatus.Location.Y)
        Me.BackColor = Color.FromArgb(CByte(intRed), CByte(intGreen), CByte(intBlue))
        sprInvestmentsInJoint_sheet1.GrayAreaBackColor = Color.FromArgb(CByte(intRed), CByte(intGreen), CByte(intBlue))
        sprNotes_Sheet1.GrayAreaBackColor = Color.FromArgb(CByte(intRed), CByte(intGreen), CByte(intBlue))
        Dim Blanks As String = ""
        Dim strValue As String
        Dim introw As Integer
        Dim intSearchedRow As Integer = -1
        ' Column 0 holds element names whose leading spaces mark their indent level. Each
        ' non-empty row is turned into a display label.
        For introw = 0 To sprNotes_Sheet1.NonEmptyRowCount - 1
            Dim j As Integer
            Blanks = ""
            strValue = sprNotes_Sheet1.Cells(introw, 0).Text
            ' Counts leading spaces up to the first other character. For example, "  Revenue"
            ' gives two blanks, which GetLabel uses to keep the indent.
            For j = 0 To strValue.Length - 1
                If strValue.Substring(j, 1) = " " Then
                    Blanks = Blanks & " "
                Else
                    Exit For
                End If
            Next
            ' The Tag keeps the raw element name because the cell text is about to be replaced by
            ' its label.
            sprNotes_Sheet1.Cells(introw, 0).Tag = strValue
            ' The row matching the searched element is highlighted and remembered, so the active
            ' cell can be moved to it after loading.
            If strSearchedElement = strValue.Trim Then
                sprNotes_Sheet1.Cells(introw, 0).BackColor = Color.Yellow
                intSearchedRow = introw
            End If
            sprNotes_Sheet1.Cells(introw, 0).Text = TPXBRL.GetLabel(strValue.Trim, Blanks, False)
            ' An element listed in dtMandatory gets a " -  (Mandatory)" suffix and blue text.
            If dtMandatory.Select("ElementName ='" & strValue.Trim & "'").Length > 0 Then
                sprNotes_Sheet1.Cells(introw, 0).Text = sprNotes_Sheet1.Cells(introw, 0).Text & " -  (Mandatory)"
                sprNotes_Sheet1.Cells(introw, 0).ForeColor = Color.Blue

            End If
        Next
        ' Only the values 0 and 1 add a suffix. Any other value leaves the heading unchanged.
        If intNatureOfReport = 0 Then
            lblHeading.Text = lblHeading.Text & " ( Standalone )"
        ElseIf intNatureOfReport = 1 Then
            lblHeading.Text = lblHeading.Text & " ( Consolidated )"
        End If
        ' Saved values load only after the labels, tags and highlighting are in place.
        LoadInvestmentsInJoint()
        If intSearchedRow <> -1 Then
            sprNotes_Sheet1.SetActiveCell(intSearchedRow, 1)
        End If

        'Disabling Form
        If TPXBRL.GetFormStatus(Me.Name) = True Then
            ' The form is already open in another session, so Save and Delete are disabled and the
            ' status label names the holder.
            btnSave.Enabled = False
            btnDelete.Enabled = False
            lblstatus.Visible = True
            lblstatus.ForeColor = Color.Red
            lblstatus.Text = "This form is already open in " & TPXBRL.UserCompName
        Else
            ' Registers this form as open, which makes the check above block later openings until
            ' FormClosing clears it.
            TPXBRL.setFormStatus(Me.Name, Me)
            lblstatus.Visible = False
        End If

Handler:
        Exit Sub
ErrHandler:
        LogError(Err.Description, "frmInvestmentsinointentures_Load")
        ' After a load error both buttons stay disabled, so a partly loaded grid cannot be saved
        ' or deleted.
        btnSave.Enabled = False
        btnDelete.Enabled = False
        Resume Handler
    End Sub
    Private Sub btnPreviewPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewPrint.Click
        PrintSpreadSheet(sprNotes, Me.Text & "For F.Y." & strFY, "GalreRen XBRL")
    End Sub
End Class
