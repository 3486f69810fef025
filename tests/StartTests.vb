Imports System.Data.SqlClient

''' <summary>
''' The start of XBRL: the settings file, the login against [Users] of a database made by DBPatches
''' on the SQL Server stand-in, and the company index setting the current company and year.
''' </summary>
Public Class StartTests
    Implements IClassFixture(Of SqlServerFixture)

    ' The stand-in whose database XBRLDatabseUpdate has made (once per fixture).
    Private Shared fixturePatched As SqlServerFixture

    Public Sub New(ByVal fixture As SqlServerFixture)
        If fixturePatched IsNot fixture Then
            CreateDatabase(fixture)
            fixturePatched = fixture
        End If
        XBRL.TPXBRL.strRegConnectionString = fixture.ConnectionString("Start")
        XBRL.TPXBRL.cnTpXBRL = New SqlConnection(XBRL.TPXBRL.strRegConnectionString)
        XBRL.TPXBRL.cnTpXBRL.Open()
    End Sub

    ''' <summary>
    ''' Runs XBRLDatabseUpdate (its DBPatches) from a folder of its own against database Start.
    ''' </summary>
    Private Shared Sub CreateDatabase(ByVal fixture As SqlServerFixture)
        Dim strHere As String = AppDomain.CurrentDomain.BaseDirectory
        Dim strFolder As String = Path.Combine(Path.GetTempPath(), "StartTests-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Path.Combine(strFolder, "Database"))
        Try
            File.Copy(Path.Combine(strHere, "XBRLDatabseUpdate.exe"), Path.Combine(strFolder, "XBRLDatabseUpdate.exe"))
            For Each strFile As String In Directory.GetFiles(Path.Combine(strHere, "Database"))
                File.Copy(strFile, Path.Combine(strFolder, "Database", Path.GetFileName(strFile)))
            Next
            Dim dsSetting As New DataSet
            Dim dtSetting As DataTable = dsSetting.Tables.Add("Table1")
            dtSetting.Columns.Add("KeyName")
            dtSetting.Columns.Add("KeyValue")
            dtSetting.Rows.Add("SQLConnectionString", fixture.ConnectionString("Start"))
            dsSetting.WriteXml(Path.Combine(strFolder, "ApplicationSetting12.xml"))
            Using prcProgram As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", """" & Path.Combine(strFolder, "XBRLDatabseUpdate.exe") & """") With {.UseShellExecute = False})
                If Not prcProgram.WaitForExit(120000) Then
                    prcProgram.Kill()
                    Throw New InvalidOperationException("XBRLDatabseUpdate.exe did not end. Stand-in log:" & vbCrLf & fixture.Log)
                End If
            End Using
        Finally
            Directory.Delete(strFolder, True)
        End Try
    End Sub

    ' The file CreateApplicationSetting writes on a first start is read back by the start's key
    ' lookups, and the server setting dialog shows it and builds the same connection string again.
    <Fact>
    Public Sub SettingsFileOfTheFirstStartIsReadBackByTheStart()
        Dim strPath As String = Path.Combine(Application.StartupPath, "ApplicationSetting12.xml")
        Try
            XBRL.TPXBRL.CreateApplicationSetting()
            XBRL.TPXBRL.dsApplicationSetting = New DataSet
            XBRL.TPXBRL.dsApplicationSetting.ReadXml(strPath)
            Dim strConnection As String = XBRL.frmApplicationSetting.ReadSetting("SQLConnectionString")
            Assert.Equal("Data Source=127.0.0.1,1433;Initial Catalog=GalreRen XBRL 2012;User ID=sa;Password=sa", strConnection)
            Assert.Equal("207", XBRL.frmApplicationSetting.ReadSetting("Red"))
            Using frmSetting As New XBRL.frmApplicationSetting
                frmSetting.Show()
                Assert.Equal("127.0.0.1,1433", frmSetting.txtSQLServerName.Text)
                Assert.Equal("sa", frmSetting.txtUserName.Text)
                Assert.Equal(1, frmSetting.cboAuthenticationMode.SelectedIndex)
                Assert.Equal(strConnection, frmSetting.BuildConnectionString(strConnection))
            End Using
        Finally
            File.Delete(strPath)
        End Try
    End Sub

    <Fact>
    Public Sub LoginAcceptsTheAdministratorAndRefusesAWrongPassword()
        XBRL.TPXBRL.blnAdminLevel = False
        Using frmTest As New XBRL.frmLogin
            Assert.False(frmTest.CheckLogin("admin", "wrong"))
            Assert.False(XBRL.TPXBRL.blnAdminLevel)
            Assert.True(frmTest.CheckLogin("admin", "admin"))
            Assert.Equal("admin", XBRL.TPXBRL.strUserID)
            Assert.True(XBRL.TPXBRL.blnAdminLevel)
        End Using
    End Sub

    ' A company saved in the company index is listed again at the next start, and choosing it with
    ' a year makes it the current company of every schedule. The index runs its routines without
    ' being shown: it is an MDI child, and showing the main window would run the whole start.
    <Fact>
    Public Sub CompanySavedInTheIndexIsListedAgainAndChoosingItSetsTheCurrentCompanyAndYear()
        Using frmIndex As New XBRL.frmCompanyIndex
            frmIndex.ClearCompany()
            frmIndex.txtCompanyName.Text = "Sample Industries Limited"
            frmIndex.txtCorporateID.Text = "L12345MH2001PLC123456"
            frmIndex.cboNatureOfReport.Text = "Consolidated"
            frmIndex.cboLevelOfRounding.Text = "Lakhs"
            frmIndex.SaveCompany()
        End Using
        Using frmIndex As New XBRL.frmCompanyIndex
            frmIndex.LoadCompanyList()
            frmIndex.lstCompany.SelectedIndex = frmIndex.lstCompany.FindStringExact("Sample Industries Limited")
            Assert.Equal("L12345MH2001PLC123456", frmIndex.txtCorporateID.Text)
            frmIndex.cboFY.Text = "2013-2014"
            frmIndex.SelectCompany()
            Assert.Equal(CInt(New SqlCommand("Select CompanyID From CompanyInfo Where CorporateID = 'L12345MH2001PLC123456'", XBRL.TPXBRL.cnTpXBRL).ExecuteScalar()), XBRL.TPXBRL.intCompanyID)
            Assert.Equal("2013-2014", XBRL.TPXBRL.strFY)
            Assert.Equal("2012-2013", XBRL.TPXBRL.strPreviousYear)
            Assert.Equal(1, XBRL.TPXBRL.intNatureOfReport)
            Assert.Equal("Lakhs", XBRL.TPXBRL.strCompanyLevelsOfRounding)
        End Using
    End Sub

    ' Save with the grids' current cells on their empty new rows (where Tab after a row's last cell
    ' or a click leaves them) saves the typed directors and manager once each: the blank new rows,
    ' all DBNull once their edit is ended, are skipped.
    <Fact>
    Public Sub SaveWithTheCurrentCellOnTheGridsNewRowSavesTheTypedRowsOnce()
        Using frmIndex As New XBRL.frmCompanyIndex
            frmIndex.ClearCompany()
            frmIndex.txtCompanyName.Text = "New Row Traders Limited"
            CType(frmIndex.dgvDirectors.DataSource, DataTable).Rows.Add("01234567", "Ravi", Nothing, "Kumar")
            CType(frmIndex.dgvDirectors.DataSource, DataTable).Rows.Add("07654321", "Sita", Nothing, "Rao")
            CType(frmIndex.dgvManagers.DataSource, DataTable).Rows.Add("Anil", Nothing, "Mehta")
            For Each dgvGrid As DataGridView In New DataGridView() {frmIndex.dgvDirectors, frmIndex.dgvManagers}
                dgvGrid.CurrentCell = dgvGrid.Rows(dgvGrid.NewRowIndex).Cells(0)
            Next
            frmIndex.SaveCompany()
        End Using
        Const strCompany As String = " Where CompanyID = (Select CompanyID From CompanyInfo Where CompanyName = 'New Row Traders Limited')"
        Assert.Equal(2, CInt(New SqlCommand("Select Count(*) From [Director Details]" & strCompany, XBRL.TPXBRL.cnTpXBRL).ExecuteScalar()))
        Assert.Equal("Anil Mehta", New SqlCommand("Select FirstName + ' ' + LastName From [Signatory Manager]" & strCompany, XBRL.TPXBRL.cnTpXBRL).ExecuteScalar())
        Assert.Equal(1, CInt(New SqlCommand("Select Count(*) From [Signatory Manager]" & strCompany, XBRL.TPXBRL.cnTpXBRL).ExecuteScalar()))
    End Sub
End Class
