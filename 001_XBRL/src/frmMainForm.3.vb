Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading


Partial Public Class frmMainForm
    Inherits System.Windows.Forms.Form


#Region "Screen Designing "
    ''' <summary>
    ''' Runs the startup sequence: it loads settings and applies the colour and date culture, then
    ''' opens the shared SQL connection and reads the server date. It then loads taxonomy data,
    ''' checks for updates and checks the license. It shows the login and registration dialogs, sets
    ''' the window title from the license type and shows the company index. Any run-time error jumps
    ''' to ERR2.
    ''' </summary>
    Private Sub frmMainForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim strCostAuditOnly As String

        On Error GoTo ERR2
        ' These default colour components are kept unless the settings table holds Red, Green or
        ' Blue keys. LicenseType starts as demo, so the registration dialog and the demo title
        ' follow unless the license check changes it.
        intRed = 207
        intGreen = 239
        intBlue = 239
        LicenseType = License_Type.DEMO_ACTIVE

        Me.WindowState = FormWindowState.Maximized


        ' Usable height is 90 percent of the working area. For example, a 1040-pixel working area
        ' gives 1040 - 104 = 936.
        MaxWidth = Screen.PrimaryScreen.WorkingArea.Size.Width
        MaxHeight = Screen.PrimaryScreen.WorkingArea.Size.Height - (Screen.PrimaryScreen.WorkingArea.Size.Height * 0.1)

        ' Settings come from an XML file beside the executable. Dir returns an empty string when
        ' the file is absent, and then CreateApplicationSetting fills dsApplicationSetting
        ' instead. Every lookup below reads a Tables(0) row by KeyName and takes its KeyValue.
        If Dir(Application.StartupPath & "\ApplicationSetting12.xml") <> "" Then
            Dim strXmlPath As String
            strXmlPath = Application.StartupPath & "\ApplicationSetting12.xml"
            dsApplicationSetting.ReadXml(strXmlPath)
        Else
            CreateApplicationSetting()
        End If

        ' Val turns the stored text into a number, so a non-numeric value becomes 0 rather than
        ' raising an error.
        If dsApplicationSetting.Tables(0).Select("KeyName ='Red'").Length > 0 Then
            intRed = Val(dsApplicationSetting.Tables(0).Select("KeyName ='Red'")(0).Item("KeyValue"))
        End If

        If dsApplicationSetting.Tables(0).Select("KeyName ='Green'").Length > 0 Then
            intGreen = Val(dsApplicationSetting.Tables(0).Select("KeyName ='Green'")(0).Item("KeyValue"))
        End If

        If dsApplicationSetting.Tables(0).Select("KeyName ='Blue'").Length > 0 Then
            intBlue = Val(dsApplicationSetting.Tables(0).Select("KeyName ='Blue'")(0).Item("KeyValue"))
        End If

        ' When no connection string is stored, or it is blank, the settings dialog is shown
        ' modally before any connection is attempted.
        If dsApplicationSetting.Tables(0).Select("KeyName ='SQLConnectionString'").Length > 0 Then
            strRegConnectionString = dsApplicationSetting.Tables(0).Select("KeyName ='SQLConnectionString'")(0).Item("KeyValue")
        End If
        If Trim(strRegConnectionString) = "" Then
            frmApplicationSetting.ShowDialog()
            frmApplicationSetting.BringToFront()
        End If

        ' Copies the current culture and forces day/month/year short dates for this thread, so
        ' "05/03" reads as day 5 of month 3.
        Dim dtinfo As New System.Globalization.CultureInfo(Globalization.CultureInfo.CurrentCulture.Name)
        dtinfo.DateTimeFormat.ShortDatePattern = "dd/MM/yyyy"
        System.Threading.Thread.CurrentThread.CurrentCulture = dtinfo


' Retry target after a timeout. From here on the settings are read again and the connection is
' closed and reopened.
TryAgain:
        ' A missing key falls back to an empty string or 0. Password has no fallback, so it keeps
        ' whatever value it already held.
        If dsApplicationSetting.Tables(0).Select("KeyName ='SQlServerName'").Length > 0 Then
            strSQLServerName = dsApplicationSetting.Tables(0).Select("KeyName ='SQlServerName'")(0).Item("KeyValue")
        Else
            strSQLServerName = ""
        End If
        If dsApplicationSetting.Tables(0).Select("KeyName ='InstallationType'").Length > 0 Then
            intInstallationType = Val(dsApplicationSetting.Tables(0).Select("KeyName ='InstallationType'")(0).Item("KeyValue"))
        Else
            intInstallationType = 0

        End If

        If dsApplicationSetting.Tables(0).Select("KeyName ='AuthenticationMode'").Length > 0 Then
            intAuthenticationMode = Val(dsApplicationSetting.Tables(0).Select("KeyName ='AuthenticationMode'")(0).Item("KeyValue"))
        Else
            intAuthenticationMode = 0
        End If


        If dsApplicationSetting.Tables(0).Select("KeyName ='UserName'").Length > 0 Then
            strUserID = dsApplicationSetting.Tables(0).Select("KeyName ='UserName'")(0).Item("KeyValue")
        Else
            strUserID = ""
        End If

        If dsApplicationSetting.Tables(0).Select("KeyName ='Password'").Length > 0 Then
            strPassword = dsApplicationSetting.Tables(0).Select("KeyName ='Password'")(0).Item("KeyValue")
        End If

        ' Repeats the culture setup and adds the "/" separator, so a pass through TryAgain
        ' reapplies it as well.
        dtinfo.DateTimeFormat.ShortDatePattern = "dd/MM/yyyy"
        dtinfo.DateTimeFormat.DateSeparator = "/"
        System.Threading.Thread.CurrentThread.CurrentCulture = dtinfo

        strSqlConnection = strRegConnectionString

        ' Any connection left from an earlier pass is closed before a new one replaces it, so a
        ' retry does not leave the old connection open.
        If cnTpXBRL IsNot Nothing Then cnTpXBRL.Close()
        cnTpXBRL = New SqlConnection(strSqlConnection)
        cnTpXBRL.Open()
        ' Takes the current date from the SQL server rather than the local clock and keeps it in
        ' dtCurrentDate.
        StrSql = "Select GetDate() "
        sqlCmdTPXBRL = New SqlCommand(StrSql, cnTpXBRL)
        dtCurrentDate = sqlCmdTPXBRL.ExecuteScalar()
        ' The taxonomy tables the schedule forms read (dtTaxonomy, dtMandatory and the cost ones).
        LoadMandatoryElement()
        ' CheckUpdate has its own error handler, so a failed update check returns here instead of
        ' reaching ERR2.
        CheckUpdate()

        ' The machine name for the license check comes from the ServerPCName setting, or else this
        ' computer's name in upper case. It is also stored on TPXBRL.
        Dim strServerPCName As String
        If dsApplicationSetting.Tables(0).Select("KeyName ='ServerPCName'").Length > 0 Then
            strServerPCName = dsApplicationSetting.Tables(0).Select("KeyName ='ServerPCName'")(0).Item("KeyValue")
        Else
            strServerPCName = UCase(SystemInformation.ComputerName)
        End If
        TPXBRL.strServerPCName = strServerPCName
        ' The registration form is shown and then hidden so CheckLicense can run on it.
        ' LicenseType, LicenseFY and TPCRN are read after this call to choose the title.
        frmRegistration.Show()
        frmRegistration.Visible = False
        frmRegistration.CheckLicense(strServerPCName)

        ' blnCostAuditOnly becomes true only when strCostAuditOnly equals the ten-character
        ' constant. It selects the "Cost and Compliance" wording in each licensed title.
        blnCostAuditOnly = False
        Select Case strCostAuditOnly
            Case Is = "1111111111"
                blnCostAuditOnly = True
        End Select

        ' Login is modal, so the code below runs only after the login dialog closes.
        frmLogin.DefInstance.ShowDialog()
        frmLogin.Close()

        UserManagementToolStripMenuItem.Visible = True

        ' A license still at demo opens the registration dialog modally. The registration form is
        ' closed in either case.
        If LicenseType = License_Type.DEMO_ACTIVE Then
            frmRegistration.DefInstance.ShowDialog()
            frmRegistration.Visible = True
        End If
        frmRegistration.Close()
        If LicenseType <> License_Type.DEMO_ACTIVE Then
            Select Case LicenseType
                Case License_Type.LIC_GOLD
                    If blnCostAuditOnly Then
                        Me.Text = "GalreRen XBRL Gold Cost and Compliance Version " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Revision.ToString & " [ License Upto F.Y. " & LicenseFY & " ]"
                    Else
                        Me.Text = "GalreRen XBRL Gold Version " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Revision.ToString & " [ License Upto F.Y. " & LicenseFY & " ]"
                    End If
                    frmCompanyIndex.lblTPCRN.Visible = True
                    frmCompanyIndex.lblTPCRN.Text = "TPCRN : " & TPCRN


                Case License_Type.LIC_GOLDMultiuser
                    If blnCostAuditOnly Then
                        Me.Text = "GalreRen XBRL Gold Cost and Compliance(Multiuser) Version " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Revision.ToString & " [ License Upto F.Y. " & LicenseFY & " ]"
                    Else

                        Me.Text = "GalreRen XBRL Gold (Multiuser) Version " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Revision.ToString & " [ License Upto F.Y. " & LicenseFY & " ]"
                    End If
                    frmCompanyIndex.lblTPCRN.Visible = True
                    frmCompanyIndex.lblTPCRN.Text = "TPCRN : " & TPCRN


                Case License_Type.LIC_PLATINUM
                    If blnCostAuditOnly Then
                        Me.Text = "GalreRen XBRL Platinum Cost and Compliance Version " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Revision.ToString & " [ License Upto F.Y. " & LicenseFY & " ]"
                    Else
                        Me.Text = "GalreRen XBRL Platinum Version " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Revision.ToString & " [ License Upto F.Y. " & LicenseFY & " ]"
                    End If
                    frmCompanyIndex.lblTPCRN.Visible = True
                    frmCompanyIndex.lblTPCRN.Text = "TPCRN : " & TPCRN


                Case License_Type.LIC_PLATINUMMultiuser
                    If blnCostAuditOnly Then
                        Me.Text = "GalreRen XBRL Platinum Cost and Compliance (Multiuser) Version " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Revision.ToString & " [ License Upto F.Y. " & LicenseFY & " ]"
                    Else
                        Me.Text = "GalreRen XBRL Platinum (Multiuser) Version " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Revision.ToString & " [ License Upto F.Y. " & LicenseFY & " ]"
                    End If
                    frmCompanyIndex.lblTPCRN.Visible = True
                    frmCompanyIndex.lblTPCRN.Text = "TPCRN : " & TPCRN


                Case License_Type.LIC_STANDARD
                    If blnCostAuditOnly Then
                        Me.Text = "GalreRen XBRL Standard Cost and Compliance Version " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Revision.ToString & " [ License Upto F.Y. " & LicenseFY & " ]"
                    Else
                        Me.Text = "GalreRen XBRL Standard Version " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Revision.ToString & " [ License Upto F.Y. " & LicenseFY & " ]"
                    End If
                    frmCompanyIndex.lblTPCRN.Visible = True
                    frmCompanyIndex.lblTPCRN.Text = "TPCRN : " & TPCRN

                ' Any other license value is treated like demo: the TPCRN label is hidden and the
                ' import button on the company index is removed.
                Case Else
                    Me.Text = "GalreRen XBRL Standard Version " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Revision.ToString & " [ Demo Version ]"
                    frmCompanyIndex.lblTPCRN.Visible = False
                    frmCompanyIndex.lblTPCRN.Text = "TPCRN : " & TPCRN
                    frmCompanyIndex.btnImport.Visible = False

            End Select


        Else
            ' The demo path sets the same title and hides the same controls as the Case Else
            ' branch above.
            Me.Text = "GalreRen XBRL Standard Version " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Revision.ToString & " [ Demo Version ]"
            frmCompanyIndex.lblTPCRN.Visible = False
            frmCompanyIndex.lblTPCRN.Text = "TPCRN : " & TPCRN
            frmCompanyIndex.btnImport.Visible = False
        End If

        ' The company index is the first working screen shown once startup finishes.
        frmCompanyIndex.Show()
        frmCompanyIndex.BringToFront()

' Normal exit, and also where control lands after an error is logged. It clears the shared SQL
' text and command.
ERR1:
        StrSql = Nothing
        sqlCmdTPXBRL = Nothing
        Exit Sub
ERR2:
        ' A retry is offered only when the error text begins with "Timeout". Choosing Retry
        ' resumes at TryAgain; anything else logs the error and exits through ERR1.
        If Err.Description.Substring(0, 7) = "Timeout" AndAlso MsgBox(Err.Description, MsgBoxStyle.RetryCancel) = MsgBoxResult.Retry Then Resume TryAgain
        Call LogError(Err.Description, "frmGalreRenMainForm_Load")
        Resume ERR1
    End Sub

    ''' <summary>
    ''' Show followed by BringToFront brings the balance sheet form forward even when it is already
    ''' open.
    ''' </summary>
    Private Sub mnuBalanceSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBalanceSheet.Click
        frmBalanceSheet.Show()
        frmBalanceSheet.BringToFront()
    End Sub
    ''' <summary>
    ''' Fetches a plain-text version file over HTTP and compares it with the running assembly's
    ''' version. It shows a message dialog when a newer version or an extra notice is found. Any
    ''' error jumps to L0, which still shows the dialog if a message was already set.
    ''' </summary>
    Private Sub CheckUpdate()
        Dim blnUpdate As Boolean = False
        Dim curverstr As String
        blnUpdateTPXBRL = False
        Dim verstr As String
        Dim strMajor As String
        Dim strMinor As String
        Dim strRevision As String

        Dim strmessage As String = ""

        On Error GoTo L0
        curverstr = Inet1.OpenURL("http://updates.example/updates/XBRL Update14ini.txt")
        ' An empty reply ends the method with no dialog and leaves blnUpdateTPXBRL false.
        If curverstr = "" Then Exit Sub
        ' The remote version is the eight characters starting at position 23, split on dots into
        ' major, minor and revision, which are also stored on TPXBRL. For example, "3.2.15  "
        ' splits into "3", "2" and "15  ", and Val turns the last into 15.
        verstr = Mid(curverstr, 23, 8)
        Dim strverinfo As Object
        strverinfo = Split(verstr, ".")
        strMajor = strverinfo(0)
        TPXBRL.strMajor = strMajor
        strMinor = strverinfo(1)
        TPXBRL.strMinor = strMinor
        strRevision = Val(strverinfo(2))
        TPXBRL.strRevision = strRevision


        If Val(strMajor) > Val(System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major.ToString) Then
            blnUpdate = True
            strmessage = "Renewal of GalreRen XBRL for FY 2014-2015 version , " & strMajor & "." & strMinor & "." & Trim(strRevision) & " is available on website."

        ElseIf Val(strMinor) > Val(System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor.ToString) And Val(strMajor) >= Val(System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major.ToString) Then
            blnUpdate = True
            strmessage = "Updated Version of GalreRen XBRL, " & strMajor & "." & strMinor & "." & Trim(strRevision) & " is available on website."
        ElseIf Val(Trim(strRevision)) > Val(System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Revision.ToString) And Val(strMinor) >= Val(System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor.ToString) And Val(strMajor) >= Val(System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major.ToString) Then
            blnUpdate = True
            strmessage = "Updated Version of GalreRen XBRL, " & strMajor & "." & strMinor & "." & Trim(strRevision) & " is available on website."
        End If
        Dim strTempMsg As String = strmessage

        ' The reply is split into lines. From element 3, the text from the ninth character on
        ' becomes strUpdateLink. A non-empty element 5 is appended to the message and forces the
        ' dialog even when the version is current. A reply with too few lines raises an error that
        ' jumps to L0.
        Dim varinetlink As Object
        varinetlink = Split(curverstr, vbNewLine)
        strUpdateLink = Mid(varinetlink(3), 9)

        If varinetlink(5) <> "" Then
            blnUpdate = True
            strTempMsg = strTempMsg & vbNewLine & vbNewLine & varinetlink(5)
        End If
L0:
        ' blnUpdateTPXBRL records, for other code, that an update notice was shown. The dialog is
        ' modal, so startup waits until it closes.
        If blnUpdate = True Then
            blnUpdateTPXBRL = True
            frmUpdateMassage.DefInstance.lblMassage.Text = strTempMsg
            frmUpdateMassage.DefInstance.ShowDialog()
        End If
    End Sub


#End Region

End Class
