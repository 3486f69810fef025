Imports System.Math
Imports System.IO
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports Microsoft.Office.Interop
Imports System.Text
Imports System.Security.Cryptography
Imports System.Web.UI
Imports System.Web.UI.WebControls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The DataSet and DataTable exist as soon as the form is constructed, but the adapter starts
    ''' as Nothing and must be assigned before any fill or update goes through it.
    ''' </summary>
    Public dsElementTaging As New DataSet
    Public daElementTaging As SqlClient.SqlDataAdapter
    Public dtElementTaging As New DataTable

    ''' <summary>
    ''' The context reference trio follows the same pattern: only the adapter field needs assigning
    ''' before use.
    ''' </summary>
    Public dsContextReference As New DataSet
    Public daContextReference As SqlClient.SqlDataAdapter
    Public dtContextReference As New DataTable

    ''' <summary>
    ''' InitializeComponent has to run first, because until it does every control field below is
    ''' Nothing and touching one throws.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs the base Dispose even if disposing the components throws.
        Try
            ' InitializeComponent never assigns components, so here it stays Nothing and only the
            ' base Dispose does any work.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGenerateInstanceDocument))
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnGenerateBalanceSheet = New System.Windows.Forms.Button
        Me.btnGeneratePLAccount = New System.Windows.Forms.Button
        Me.btnMCAFileValidationUtility = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.rDisclosure = New System.Windows.Forms.RichTextBox
        Me.sprUserInfo = New FarPoint.Win.Spread.FpSpread
        Me.sprUserInfo_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.chkFirstYearOfFiling = New System.Windows.Forms.CheckBox
        Me.chkIncludeBorder = New System.Windows.Forms.CheckBox
        Me.lblMSG = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        CType(Me.sprUserInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprUserInfo_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(2, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(451, 42)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Note : Before Preparing the XBRL Instance Document for Balance Sheet and Profit a" & _
            "nd Loss , confirm that all of the Schedule / Notes / Disclosure applicable to yo" & _
            "u have been properly filled up"
        '
        'btnGenerateBalanceSheet
        '
        Me.btnGenerateBalanceSheet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGenerateBalanceSheet.Location = New System.Drawing.Point(34, 88)
        Me.btnGenerateBalanceSheet.Name = "btnGenerateBalanceSheet"
        Me.btnGenerateBalanceSheet.Size = New System.Drawing.Size(166, 29)
        Me.btnGenerateBalanceSheet.TabIndex = 1
        Me.btnGenerateBalanceSheet.Text = "Generate Balance Sheet"
        Me.btnGenerateBalanceSheet.UseVisualStyleBackColor = True
        '
        'btnGeneratePLAccount
        '
        Me.btnGeneratePLAccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGeneratePLAccount.Location = New System.Drawing.Point(206, 88)
        Me.btnGeneratePLAccount.Name = "btnGeneratePLAccount"
        Me.btnGeneratePLAccount.Size = New System.Drawing.Size(166, 29)
        Me.btnGeneratePLAccount.TabIndex = 2
        Me.btnGeneratePLAccount.Text = "Generate Profit and Loss"
        Me.btnGeneratePLAccount.UseVisualStyleBackColor = True
        '
        'btnMCAFileValidationUtility
        '
        Me.btnMCAFileValidationUtility.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMCAFileValidationUtility.Location = New System.Drawing.Point(34, 123)
        Me.btnMCAFileValidationUtility.Name = "btnMCAFileValidationUtility"
        Me.btnMCAFileValidationUtility.Size = New System.Drawing.Size(339, 29)
        Me.btnMCAFileValidationUtility.TabIndex = 3
        Me.btnMCAFileValidationUtility.Text = "MCA XBRL File Validation Utility - Version 2.0.4 (25/12/2012)"
        Me.btnMCAFileValidationUtility.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(31, 155)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(365, 50)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "This utility is provided by MCA, it require good machine configuration. It may ta" & _
            "ke time to open the utility. You can also download the utility from www.mca.gov." & _
            "in"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'rDisclosure
        '
        Me.rDisclosure.Location = New System.Drawing.Point(195, 2)
        Me.rDisclosure.Name = "rDisclosure"
        Me.rDisclosure.Size = New System.Drawing.Size(142, 36)
        Me.rDisclosure.TabIndex = 5
        Me.rDisclosure.Text = ""
        Me.rDisclosure.Visible = False
        '
        'sprUserInfo
        '
        Me.sprUserInfo.About = "3.0.2004.2005"
        Me.sprUserInfo.AccessibleDescription = "sprUserInfo, Sheet1, Row 0, Column 0, "
        Me.sprUserInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.sprUserInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprUserInfo.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprUserInfo.Location = New System.Drawing.Point(12, 320)
        Me.sprUserInfo.Name = "sprUserInfo"
        Me.sprUserInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sprUserInfo.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprUserInfo_Sheet1})
        Me.sprUserInfo.Size = New System.Drawing.Size(346, 80)
        Me.sprUserInfo.TabIndex = 7
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprUserInfo.TextTipAppearance = TipAppearance1
        Me.sprUserInfo.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprUserInfo.Visible = False
        '
        'sprUserInfo_Sheet1
        '
        Me.sprUserInfo_Sheet1.Reset()
        Me.sprUserInfo_Sheet1.SheetName = "Sheet1"
        Me.sprUserInfo_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprUserInfo_Sheet1.ColumnCount = 2
        Me.sprUserInfo_Sheet1.RowCount = 0
        Me.sprUserInfo_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sprUserInfo_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Open Forms"
        Me.sprUserInfo_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sprUserInfo_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Computer Name"
        Me.sprUserInfo_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.sprUserInfo_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprUserInfo_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sprUserInfo_Sheet1.Columns.Get(0).Label = "Open Forms"
        Me.sprUserInfo_Sheet1.Columns.Get(0).Width = 202.0!
        Me.sprUserInfo_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sprUserInfo_Sheet1.Columns.Get(1).Label = "Computer Name"
        Me.sprUserInfo_Sheet1.Columns.Get(1).Width = 142.0!
        Me.sprUserInfo_Sheet1.GrayAreaBackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.sprUserInfo_Sheet1.RowHeader.Columns.Default.Resizable = True
        Me.sprUserInfo_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.sprUserInfo_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.sprUserInfo_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefault"
        Me.sprUserInfo_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.sprUserInfo_Sheet1.SheetCornerStyle.Parent = "CornerDefault"
        Me.sprUserInfo_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.sprUserInfo.SetActiveViewport(0, 1, 0)
        '
        'chkFirstYearOfFiling
        '
        Me.chkFirstYearOfFiling.AutoSize = True
        Me.chkFirstYearOfFiling.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkFirstYearOfFiling.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFirstYearOfFiling.Location = New System.Drawing.Point(12, 208)
        Me.chkFirstYearOfFiling.Name = "chkFirstYearOfFiling"
        Me.chkFirstYearOfFiling.Size = New System.Drawing.Size(400, 17)
        Me.chkFirstYearOfFiling.TabIndex = 8
        Me.chkFirstYearOfFiling.Text = "First Financial Year of the company.  (P.Y. Amount Not Applicable)"
        Me.chkFirstYearOfFiling.UseVisualStyleBackColor = True
        '
        'chkIncludeBorder
        '
        Me.chkIncludeBorder.AutoSize = True
        Me.chkIncludeBorder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkIncludeBorder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIncludeBorder.Location = New System.Drawing.Point(12, 231)
        Me.chkIncludeBorder.Name = "chkIncludeBorder"
        Me.chkIncludeBorder.Size = New System.Drawing.Size(292, 17)
        Me.chkIncludeBorder.TabIndex = 9
        Me.chkIncludeBorder.Text = "Include Table Border in Disclosure (Text Block)"
        Me.chkIncludeBorder.UseVisualStyleBackColor = True
        '
        'lblMSG
        '
        Me.lblMSG.BackColor = System.Drawing.Color.Transparent
        Me.lblMSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSG.ForeColor = System.Drawing.Color.Red
        Me.lblMSG.Location = New System.Drawing.Point(12, 251)
        Me.lblMSG.Name = "lblMSG"
        Me.lblMSG.Size = New System.Drawing.Size(424, 63)
        Me.lblMSG.TabIndex = 10
        Me.lblMSG.Text = resources.GetString("lblMSG.Text")
        Me.lblMSG.Visible = False
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblStatus.Location = New System.Drawing.Point(2, 47)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(434, 38)
        Me.lblStatus.TabIndex = 11
        Me.lblStatus.Text = "lblStatus"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmGenerateInstanceDocument
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.BackGround12
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(448, 314)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblMSG)
        Me.Controls.Add(Me.chkIncludeBorder)
        Me.Controls.Add(Me.chkFirstYearOfFiling)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.sprUserInfo)
        Me.Controls.Add(Me.rDisclosure)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnMCAFileValidationUtility)
        Me.Controls.Add(Me.btnGeneratePLAccount)
        Me.Controls.Add(Me.btnGenerateBalanceSheet)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGenerateInstanceDocument"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Generate XBRL Instance Document"
        CType(Me.sprUserInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprUserInfo_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' WithEvents lets the Handles clauses in this class hook these controls, and the Click handler
    ''' for btnMCAFileValidationUtility depends on it.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnGenerateBalanceSheet As System.Windows.Forms.Button
    Friend WithEvents btnGeneratePLAccount As System.Windows.Forms.Button
    Friend WithEvents btnMCAFileValidationUtility As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rDisclosure As System.Windows.Forms.RichTextBox
    Friend WithEvents sprUserInfo As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprUserInfo_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents chkFirstYearOfFiling As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeBorder As System.Windows.Forms.CheckBox
    Friend WithEvents lblMSG As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label

    Private Sub btnMCAFileValidationUtility_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMCAFileValidationUtility.Click
        ' A missing or failing executable is reported to the user with the error message.
        ' The utility is expected beside this program's own executable, not on the search path.
        Dim pat As String = Application.StartupPath + "\" + "XBRLToolNew.exe"
        ' Shell starts the utility without waiting for it to close, so this form stays usable
        ' meanwhile.
        Try
            ' NormalFocus opens the utility's window at its normal size and gives it focus.
            Shell(pat, AppWinStyle.NormalFocus)
        Catch ex As Exception
            ' The message box takes this form's caption as its title, so the error is tied to this
            ' screen.
            MsgBox("Unable to start the validation utility: " & ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    Private Sub UpdateElementTaging()

    End Sub

    ''' <summary>
    ''' Scales an amount reported at the given rounding level back to an actual figure, rounded to
    ''' two decimals; e.g. 12.5 in "Lakhs" gives 1250000.00 and 3.456 in "Thousands" gives 3456.00.
    ''' The level must match one of these names exactly, including case, or the function returns 0.
    ''' </summary>
    Private Function ConvertToActualAmount(ByVal strLevelOfRounding As String, ByVal dblAmount As Double) As Double

        Select Case strLevelOfRounding

            Case "Actual"
                ' Math.Round without a mode rounds midpoints to the even digit, so 0.125 becomes
                ' 0.12, not 0.13, and the same holds for every case below.
                ConvertToActualAmount = Math.Round(dblAmount, 2)

            Case "Thousands"
                ConvertToActualAmount = Math.Round(dblAmount * 1000, 2)

            Case "Lakhs"
                ' A lakh is 100,000 and a crore is 10,000,000, so 2 Crores becomes 20000000.00.
                ConvertToActualAmount = Math.Round(dblAmount * 100000, 2)

            Case "Millions"
                ConvertToActualAmount = Math.Round(dblAmount * 1000000, 2)

            Case "Crores"
                ConvertToActualAmount = Math.Round(dblAmount * 10000000, 2)

            Case "Billions"
                ' A billion here is 10^9, so 0.0015 Billions becomes 1500000.00.
                ConvertToActualAmount = Math.Round(dblAmount * 1000000000, 2)

        End Select

    End Function

End Class
