''' <summary>
''' [200100] General information of the compliance report (Form A): the company, its reporting
''' period, the cost accounting records rules it follows and the product or activity groups the
''' report covers. Column 0 lists the elements (the row Tags name the columns of
''' [Cost - ComplianceGeneralInformation]), column 1 holds their values, saved as one record for
''' the year.
''' </summary>
Public Class frmComplianceGeneralInfo
    Dim blnDataChange As Boolean

    Public Sub New()
        InitializeComponent()
        Me.MdiParent = frmMainForm
    End Sub

    Private Sub frmComplianceGeneralInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandler
        frmMainForm.pnlMain.Visible = True
        lblFormName.Width = frmMainForm.Width
        lblFillFrom.Width = frmMainForm.Width
        lblstatus.Width = frmMainForm.Width
        lblstatus.Location = New Point(0, lblstatus.Location.Y)
        Me.BackColor = Color.FromArgb(intRed, intGreen, intBlue)
        sprGeneralInformation_Sheet1.GrayAreaBackColor = Me.BackColor
        Dim m As Integer
        Dim n As Integer
        Dim strElementName As String
        Dim strSpace As String
        Dim intActiveRowIndex As Integer = -1
        For m = 0 To sprGeneralInformation_Sheet1.NonEmptyRowCount - 1
            strSpace = ""
            strElementName = sprGeneralInformation_Sheet1.Cells.Get(m, 0).Text
            ' Leading spaces mark the level of the row; GetLabel gets the same indent.
            For n = 0 To strElementName.Length - 1
                If strElementName.Substring(n, 1) = " " Then
                    strSpace = strSpace & " "
                Else
                    Exit For
                End If
            Next
            ' The element name stays in the Tag (EnterCell reads it) once the label replaces the text.
            sprGeneralInformation_Sheet1.Cells.Get(m, 0).Tag = strElementName
            If strSearchedElement = strElementName.Trim Then
                sprGeneralInformation_Sheet1.Cells.Get(m, 0).BackColor = Color.Yellow
                intActiveRowIndex = m
            End If
            If dtTaxonomyCost.Select("ElementName='" & strElementName.Trim & "'").Length > 0 Then
                If dtTaxonomyCost.Select("ElementName='" & strElementName.Trim & "'")(0).Item("DataType") = "xbrli:monetaryItemType" Then
                    sprGeneralInformation_Sheet1.Cells.Get(m, 0).ForeColor = Color.Maroon
                End If
            End If
            sprGeneralInformation_Sheet1.Cells.Get(m, 0).Text = GetLabel(strElementName.Trim, strSpace, True)
            If dtMandatoryCost.Select("ElementName ='" & strElementName.Trim & "'").Length > 0 Then
                sprGeneralInformation_Sheet1.Cells.Get(m, 0).Text = sprGeneralInformation_Sheet1.Cells.Get(m, 0).Text & " -  (Mandatory)"
            End If
        Next
        If intNatureOfReport = 0 Then
            lblFormName.Text = lblFormName.Text & " ( Standalone )"
        ElseIf intNatureOfReport = 1 Then
            lblFormName.Text = lblFormName.Text & " ( Consolidated )"
        End If
        If intActiveRowIndex <> -1 Then
            sprGeneralInformation_Sheet1.SetActiveCell(intActiveRowIndex, 1)
        End If
        ' Open on another computer: the form is read-only here (Preview and Validate still work).
        If GetFormStatus(Me.Name) Then
            btnSave.Enabled = False
            btnDelete.Enabled = False
            lblstatus.Visible = True
            lblstatus.ForeColor = Color.Red
            lblstatus.Text = "This form is already open in " & UserCompName
            sprGeneralInformation.Enabled = False
        Else
            setFormStatus(Me.Name, Me)
            lblstatus.Visible = False
            sprGeneralInformation.Enabled = True
        End If
        sprGeneralInformation_Sheet1.Columns.Get(1).Label = strFY
        ClearSpread(sprGeneralInformation_Sheet1, 1)
        LoadVerticleSpreadSubTableDetail(sprGeneralInformation_Sheet1, strFY, "Cost - ComplianceGeneralInformation", 1)
        If blnLoadFromSave Then
            lblFillFrom.Visible = True
        Else
            lblFillFrom.Visible = False
        End If
ExitSub:
        Exit Sub
ErrHandler:
        LogError(Err.Description, "frmComplianceGeneralInfo_Load")
        btnSave.Enabled = False
        btnDelete.Enabled = False
        Resume ExitSub
    End Sub

    Private Sub frmComplianceGeneralInfo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If blnDataChange AndAlso btnSave.Enabled Then
            If MsgBox("Do you want to Save the Changes Made in " & Me.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                btnSave_Click(sender, e)
            End If
        End If
        deleteFormStatus(Me.Name)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        On Error GoTo ErrHandler
        SaveVerticleSpreadSubTableDetail(sprGeneralInformation_Sheet1, strFY, strFY, "Cost - ComplianceGeneralInformation", 1)
        If blnSaved Then
            blnDataChange = False
            MsgBox("Saved Successfully")
        Else
            MsgBox("Data not Saved")
        End If
ExitSub:
        Exit Sub
ErrHandler:
        LogError(Err.Description, "frmComplianceGeneralInfo_btnSave_Click")
        Resume ExitSub
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' After the user agrees, the values saved for the year are deleted and the grid is cleared.
        DeleteTableDetails(sprGeneralInformation_Sheet1, strFY, "Cost - ComplianceGeneralInformation", 1)
        If CheckTotalNoOfColumnWithData(sprGeneralInformation_Sheet1) = 0 Then
            lblFillFrom.Visible = False
        End If
    End Sub

    Private Sub btnPreviewPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewPrint.Click
        PrintSpreadSheet(sprGeneralInformation, Me.Text & "For F.Y." & strFY, "GalreRen XBRL")
    End Sub

    Private Sub btnValidate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidate.Click
        frmValidation.Close()
        ValidationRow = 0
        frmValidation.Label1.Visible = False
        frmValidation.Label2.Visible = True
        ' Every mandatory row needs a value in each filled column (in column 1 when none is filled).
        ValidateCostAuditReport(sprGeneralInformation_Sheet1)
        frmValidation.Show()
        frmValidation.BringToFront()
    End Sub

    Private Sub sprGeneralInformation_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprGeneralInformation.EditChange
        blnDataChange = True
        ' Text cells (peach) are mirrored in the note box, where longer text is easier to edit.
        txtNotetext.Text = ""
        If sprGeneralInformation_Sheet1.Cells.Get(e.Row, e.Column).BackColor = Color.PeachPuff Then
            txtNotetext.Text = sprGeneralInformation_Sheet1.Cells.Get(e.Row, e.Column).Text
        End If
    End Sub

    Private Sub sprGeneralInformation_EnterCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EnterCellEventArgs) Handles sprGeneralInformation.EnterCell
        ' Row -1 means no cell is active.
        If e.Row = -1 Then Exit Sub
        Dim strTagName As String = ""
        strTagName = sprGeneralInformation_Sheet1.Cells.Get(e.Row, 0).Tag.Trim
        If strTagName <> "" Then
            txtRule.Text = LoadRule(strTagName, True)
            txtDefination.Text = LoadLabelDefination(strTagName, True)
        End If
        txtNotetext.Text = ""
        If sprGeneralInformation_Sheet1.Cells.Get(e.Row, e.Column).BackColor = Color.PeachPuff Then
            txtNotetext.Text = sprGeneralInformation_Sheet1.Cells.Get(e.Row, e.Column).Text
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        If MsgBox("This will assign the text to specified Cell! Are you sure you want to assign the changed text.", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        ' The active cell may have moved since the text was loaded; only a text cell takes it.
        If sprGeneralInformation_Sheet1.Cells.Get(sprGeneralInformation_Sheet1.ActiveRowIndex, sprGeneralInformation_Sheet1.ActiveColumnIndex).BackColor = Color.PeachPuff Then
            sprGeneralInformation_Sheet1.Cells.Get(sprGeneralInformation_Sheet1.ActiveRowIndex, sprGeneralInformation_Sheet1.ActiveColumnIndex).Text = txtNotetext.Text
            blnDataChange = True
        End If
    End Sub

    Private Sub sprGeneralInformation_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles sprGeneralInformation.Change
        blnDataChange = True
    End Sub

    Private Sub sprGeneralInformation_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprGeneralInformation.CellDoubleClick
        ' Column 0 holds the labels; the other cells can take the value picked in frmFillFromExcelFile.
        If e.Column <> 0 Then
            LoadExcelData(sprGeneralInformation_Sheet1, e.Row, e.Column)
        End If
    End Sub
End Class
