Imports System.Data.SqlClient
Imports System.Reflection
Imports FarPoint.Win.Spread

''' <summary>
''' The cost audit report forms: values typed into a statement form and a list form,
''' saved with the form's own Save and read back by opening the form again, against the SQL Server
''' stand-in with a database made by DBPatches.
''' </summary>
Public Class CostFormsTests
    Implements IClassFixture(Of SqlServerFixture)

    Private Shared fixturePatched As SqlServerFixture
    Private Shared frmWindow As Form

    Public Sub New(ByVal fixture As SqlServerFixture)
        If fixturePatched IsNot fixture Then
            TPXBRLTests.CreateDatabase(fixture)
            fixturePatched = fixture
        End If
        XBRL.TPXBRL.strRegConnectionString = fixture.ConnectionString("TPXBRL")
        XBRL.TPXBRL.cnTpXBRL = New SqlConnection(XBRL.TPXBRL.strRegConnectionString)
        XBRL.TPXBRL.cnTpXBRL.Open()
        XBRL.TPXBRL.intCompanyID = 15
        XBRL.TPXBRL.strFY = "2013-2014"
        XBRL.TPXBRL.strPreviousYear = "2012-2013"
        XBRL.TPXBRL.intNatureOfReport = 0
        XBRL.TPXBRL.intRed = 207 : XBRL.TPXBRL.intGreen = 239 : XBRL.TPXBRL.intBlue = 252
        XBRL.TPXBRL.LoadMandatoryElement()
    End Sub

    ''' <summary>
    ''' Runs one of the form's own event handlers, answering each message box it shows with OK (Yes).
    ''' </summary>
    Private Sub Handle(ByVal frmForm As Form, ByVal strHandler As String, ByVal objArgs As EventArgs)
        Dim tmrAnswer As New Timer With {.Interval = 100}
        AddHandler tmrAnswer.Tick, Sub()
                                       ' Answering closes the box, so the open forms are read first.
                                       Dim frmOpen(Application.OpenForms.Count - 1) As Form
                                       CType(Application.OpenForms, System.Collections.ICollection).CopyTo(frmOpen, 0)
                                       For Each frmBox As Form In frmOpen
                                           If frmBox.Modal Then frmBox.DialogResult = DialogResult.Yes
                                       Next
                                   End Sub
        tmrAnswer.Start()
        frmForm.GetType().GetMethod(strHandler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frmForm, New Object() {Nothing, objArgs})
        tmrAnswer.Dispose()
    End Sub

    ''' <summary>
    ''' Shows a form as its menu item does, as an MDI child of a shown window (a child of the hidden
    ''' main window would get no window and no Load).
    ''' </summary>
    Private Shared Function Opened(Of T As Form)(ByVal frm As T) As T
        If frmWindow Is Nothing Then
            frmWindow = New Form With {.IsMdiContainer = True, .Size = New Drawing.Size(1280, 1000)}
            frmWindow.Show()
        End If
        frm.MdiParent = frmWindow
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Function Scalar(ByVal strSql As String) As Object
        Return New SqlCommand(strSql, XBRL.TPXBRL.cnTpXBRL).ExecuteScalar()
    End Function

    <Fact>
    Public Sub ValueAdditionSavedComesBackForItsYear()
        Dim frmCost = Opened(New XBRL.frmCostValueAdditionAndDistributionOfEarnings)
        Assert.Equal("     Net sales -  (Mandatory)", frmCost.sprValueAddition_Sheet1.Cells(1, 0).Text)
        frmCost.sprValueAddition_Sheet1.Cells(1, 1).Text = "98000"  ' NetSales
        frmCost.sprValueAddition_Sheet1.Cells(5, 1).Text = "41000"  ' CostOfMaterialsConsumed
        Handle(frmCost, "btnSave_Click", EventArgs.Empty)
        frmCost.Close()
        ' One record per year, the elements in the columns the generator reads.
        Assert.Equal("98000.00", Scalar("Select NetSales From [Cost - ValueAdditionAndDistributionOfEarnings] Where CompanyID = 15 And YearDetail = '2013-2014'"))

        frmCost = Opened(New XBRL.frmCostValueAdditionAndDistributionOfEarnings)
        Assert.Equal("2013-2014", frmCost.cboFY.Text)
        Assert.Equal(98000, Val(frmCost.sprValueAddition_Sheet1.Cells(1, 1).Text))
        Assert.Equal(41000, Val(frmCost.sprValueAddition_Sheet1.Cells(5, 1).Text))
        Assert.Equal(57000, Val(frmCost.sprValueAddition_Sheet1.Cells(10, 1).Text))  ' ValueAdded
        ' The previous year has a record of its own.
        frmCost.cboFY.SelectedIndex = 1
        Assert.Equal("", frmCost.sprValueAddition_Sheet1.Cells(1, 1).Text)
        frmCost.Close()
    End Sub

    <Fact>
    Public Sub ProductGroupsSavedComeBackWithTheirLookedUpCode()
        Dim frmCost = Opened(New XBRL.frmCostProductActivityGroup)
        frmCost.sprProductOrActivityGroup_Sheet1.Cells(0, 0).Text = "Aluminium and Aluminium Products"
        Handle(frmCost, "sprProductOrActivityGroup_ComboCloseUp", New EditorNotifyEventArgs(0, 0))
        frmCost.sprProductOrActivityGroup_Sheet1.Cells(0, 2).Text = "Yes"
        ' A row without a product name is not a product group and is not saved.
        frmCost.sprProductOrActivityGroup_Sheet1.Cells(1, 2).Text = "No"
        Handle(frmCost, "btnSave_Click", EventArgs.Empty)
        frmCost.Close()
        Assert.Equal(1, CInt(Scalar("Select Count(*) From [Cost - ProductOrActivityGroup] Where CompanyID = 15 And YearDetail = '2013-2014'")))

        frmCost = Opened(New XBRL.frmCostProductActivityGroup)
        Assert.Equal("Aluminium and Aluminium Products", frmCost.sprProductOrActivityGroup_Sheet1.Cells(0, 0).Text)
        Assert.Equal("7601", frmCost.sprProductOrActivityGroup_Sheet1.Cells(0, 1).Text)
        Assert.Equal("7601 to 7616", frmCost.sprProductOrActivityGroup_Sheet1.Cells(0, 3).Text)
        Assert.Equal("Yes", frmCost.sprProductOrActivityGroup_Sheet1.Cells(0, 2).Text)
        Assert.Equal("", frmCost.sprProductOrActivityGroup_Sheet1.Cells(1, 2).Text)
        frmCost.Close()
    End Sub

    <Fact>
    Public Sub MaterialConsumedDeleteRemovesOnlyTheYearShown()
        Dim frmCost = Opened(New XBRL.frmCostAbridgeCostDetaildOfMeterialConsumed)
        frmCost.sprAbridgedCost_Sheet1.Cells(0, 2).Text = "MaterialConsumed1Member"
        frmCost.sprAbridgedCost_Sheet1.Cells(0, 3).Text = "Limestone"
        Handle(frmCost, "btnSave_Click", EventArgs.Empty)
        frmCost.cboFY.SelectedIndex = 1
        frmCost.sprAbridgedCost_Sheet1.Cells(0, 2).Text = "MaterialConsumed1Member"
        frmCost.sprAbridgedCost_Sheet1.Cells(0, 3).Text = "Gypsum"
        Handle(frmCost, "btnSave_Click", EventArgs.Empty)
        ' Delete with the previous year shown removes that year's rows, not the current year's.
        Handle(frmCost, "btnDelete_Click", EventArgs.Empty)
        frmCost.Close()
        Assert.Equal(0, CInt(Scalar("Select Count(*) From [Cost - AbridgedCostStatementDetailsOfMaterialConsumed] Where CompanyID = 15 And YearDetail = '2012-2013'")))
        Assert.Equal("Limestone", Scalar("Select DescriptionOfMaterial From [Cost - AbridgedCostStatementDetailsOfMaterialConsumed] Where CompanyID = 15 And YearDetail = '2013-2014'"))
    End Sub

    <Fact>
    Public Sub CompanyDetailsFetchedByCINKeepTheNumbersTyped()
        ' The web stand-in answers the prefill service as the program's HTTP proxy.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim intPort As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim strExe As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "stubs", "WebServices", "bin", "Debug", "WebServices.exe"))
        Dim prcWeb As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", """" & strExe & """ --port " & intPort) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim proxyBefore As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        Try
            prcWeb.StandardOutput.ReadLine()  ' listening
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & intPort)
            Dim frmDetails = Opened(New XBRL.frmCINDINDetails)
            frmDetails.DetailsTab.SelectedIndex = 1
            frmDetails.txtDIN.Text = "01234567"
            frmDetails.DetailsTab.SelectedIndex = 0
            frmDetails.txtCIN.Text = "U72200MH2005PTC153741"
            Handle(frmDetails, "btnCINDetails_Click", EventArgs.Empty)
            Assert.Equal("SAMPLE SOFTWARE SERVICES PRIVATE LIMITED", frmDetails.txtCompanyName.Text)
            Assert.Equal("U72200MH2005PTC153741", frmDetails.txtCIN.Text)
            Assert.Equal("01234567", frmDetails.txtDIN.Text)
            frmDetails.Close()
        Finally
            Net.WebRequest.DefaultWebProxy = proxyBefore
            prcWeb.Kill()
            prcWeb.WaitForExit()
        End Try
    End Sub

End Class
