Imports System.Data.SqlClient
Imports FarPoint.Win.Spread

''' <summary>
''' The note forms (tangible and intangible assets, associates, consolidated statements,
''' foreign exchange, revenue, additional P&amp;L information) through their own Save, Load and Delete
''' code, against the SQL Server stand-in with a database made by XBRLDatabseUpdate: a schedule kept
''' over a close and reopen, a grid of fixed member rows, a list grid, the associates form and the
''' schedule's Delete.
''' </summary>
Public Class AssetAndProfitLossNotesTests
    Implements IClassFixture(Of SqlServerFixture)

    Private Shared fixturePatched As SqlServerFixture

    Public Sub New(ByVal fixture As SqlServerFixture)
        If fixturePatched IsNot fixture Then
            CreateDatabase(fixture)
            fixturePatched = fixture
        End If
        XBRL.TPXBRL.strRegConnectionString = fixture.ConnectionString("AssetAndProfitLossNotes")
        XBRL.TPXBRL.cnTpXBRL = New SqlConnection(XBRL.TPXBRL.strRegConnectionString)
        XBRL.TPXBRL.cnTpXBRL.Open()
        XBRL.TPXBRL.intCompanyID = 12
        XBRL.TPXBRL.strFY = "2013-2014"
        XBRL.TPXBRL.strPreviousYear = "2012-2013"
        XBRL.TPXBRL.intNatureOfReport = 0
        XBRL.TPXBRL.intRed = 207
        XBRL.TPXBRL.intGreen = 239
        XBRL.TPXBRL.intBlue = 252
        XBRL.TPXBRL.LoadMandatoryElement()
    End Sub

    ''' <summary>
    ''' Runs XBRLDatabseUpdate from a folder of its own against database AssetAndProfitLossNotes.
    ''' </summary>
    Private Shared Sub CreateDatabase(ByVal fixture As SqlServerFixture)
        Dim strHere As String = AppDomain.CurrentDomain.BaseDirectory
        Dim strFolder As String = Path.Combine(Path.GetTempPath(), "AssetAndProfitLossNotesTests-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Path.Combine(strFolder, "Database"))
        File.Copy(Path.Combine(strHere, "XBRLDatabseUpdate.exe"), Path.Combine(strFolder, "XBRLDatabseUpdate.exe"))
        For Each strFile As String In Directory.GetFiles(Path.Combine(strHere, "Database"))
            File.Copy(strFile, Path.Combine(strFolder, "Database", Path.GetFileName(strFile)))
        Next
        Dim dsSetting As New DataSet
        Dim dtSetting As DataTable = dsSetting.Tables.Add("Table1")
        dtSetting.Columns.Add("KeyName")
        dtSetting.Columns.Add("KeyValue")
        dtSetting.Rows.Add("SQLConnectionString", fixture.ConnectionString("AssetAndProfitLossNotes"))
        dsSetting.WriteXml(Path.Combine(strFolder, "ApplicationSetting12.xml"))
        Using prcProgram As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", """" & Path.Combine(strFolder, "XBRLDatabseUpdate.exe") & """") With {.UseShellExecute = False})
            If Not prcProgram.WaitForExit(120000) Then
                prcProgram.Kill()
                Throw New InvalidOperationException("XBRLDatabseUpdate.exe did not end. Stand-in log:" & vbCrLf & fixture.Log)
            End If
        End Using
        Directory.Delete(strFolder, True)
    End Sub

    Private Function Scalar(ByVal strSql As String) As Object
        Return New SqlCommand(strSql, XBRL.TPXBRL.cnTpXBRL).ExecuteScalar()
    End Function

    ''' <summary>
    ''' Runs one of the form's own event handlers, answering each message box it shows with Yes (or OK).
    ''' </summary>
    Private Shared Sub Handle(ByVal frmForm As Form, ByVal strHandler As String)
        Dim tmrAnswer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler tmrAnswer.Tick, Sub()
                                       For i As Integer = Application.OpenForms.Count - 1 To 0 Step -1
                                           If Application.OpenForms(i).Modal Then Application.OpenForms(i).DialogResult = DialogResult.Yes
                                       Next
                                   End Sub
        tmrAnswer.Start()
        Try
            frmForm.GetType().GetMethod(strHandler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(frmForm, New Object() {Nothing, EventArgs.Empty})
        Finally
            tmrAnswer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Opens a form as its menu item does (its main form is not shown, so its Load handler is run).
    ''' </summary>
    Private Shared Sub Opened(ByVal frmShow As Form)
        Handle(frmShow, frmShow.Name & "_Load")
    End Sub

    ''' <summary>
    ''' Raises a grid event as a click on the grid does (a "Details" button, say).
    ''' </summary>
    Private Shared Sub Raise(ByVal Spread As FpSpread, ByVal strEvent As String, ByVal e As EventArgs)
        Dim dlgEvent As [Delegate] = CType(GetType(FpSpread).GetField(strEvent & "Event", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Spread), [Delegate])
        dlgEvent.DynamicInvoke(Spread, e)
    End Sub

    <Fact>
    Public Sub AdditionalInformationSavedThenReopenedKeepsItsValues()
        Dim frmFirst As New XBRL.frmAdditionalDetIncomeTaxStmt
        Opened(frmFirst)
        ' Rows 1 and 2 are the changes in finished goods and work in progress, row 4 their total,
        ' row 5 the exceptional items.
        Assert.Equal("ChangesInInventoriesOfFinishedGoods", frmFirst.sprNotes_Sheet1.Cells(1, 0).Tag.Trim)
        frmFirst.sprNotes_Sheet1.Cells(1, 1).Text = "100"
        frmFirst.sprNotes_Sheet1.Cells(2, 1).Text = "50"
        frmFirst.sprNotes_Sheet1.Cells(5, 2).Text = "20"
        Handle(frmFirst, "btnSave_Click")
        Assert.True(XBRL.TPXBRL.blnSaved)
        frmFirst.Close()
        ' The statement of profit and loss reads the total by its element name.
        Assert.Equal(150, Val(Scalar("Select CYAmount From [AdditionalDetailsIncomeStatement] Where CompanyID = 12 And ElementName = 'ChangesInInventoriesOfFinishedGoodsWorkInProgressAndStockInTrade'")))

        Dim frmAgain As New XBRL.frmAdditionalDetIncomeTaxStmt
        Opened(frmAgain)
        Assert.True(XBRL.TPXBRL.blnLoadFromSave)
        Assert.Equal(100, Val(frmAgain.sprNotes_Sheet1.Cells(1, 1).Text))
        Assert.Equal(50, Val(frmAgain.sprNotes_Sheet1.Cells(2, 1).Text))
        Assert.Equal(150, Val(frmAgain.sprNotes_Sheet1.Cells(4, 1).Text))
        Assert.Equal(20, Val(frmAgain.sprNotes_Sheet1.Cells(5, 2).Text))
        frmAgain.Close()
    End Sub

    <Fact>
    Public Sub TangibleAssetsMovementComesBackForItsYearAndMembers()
        Dim frmTangible As New XBRL.frmNotesTangibleAssests
        Opened(frmTangible)
        ' Row 1 is the tangible assets table; column 1 opens its current year. Grid row 2 is owned
        ' buildings; column 3 is the gross opening balance, 4 the additions, 16 the depreciation.
        Raise(frmTangible.sprNotes, "ButtonClicked", New EditorNotifyEventArgs(1, 1))
        With frmTangible.sprTangibleAssets_Sheet1
            Assert.Equal("BuildingsMember", .Cells(2, 0).Text)
            .Cells(2, 3).Text = "1000"
            .Cells(2, 4).Text = "250"
            .Cells(2, 16).Text = "100"
        End With
        Handle(frmTangible, "btnSaveDiscloser_Click")
        ' Every member row is saved with its members, the closing balances the generator reads
        ' among them.
        Assert.Equal(28, CInt(Scalar("Select Count(*) From [Notes - Tangible assets - DisclosureOfTangibleAssetsFY12] Where CompanyID = 12 And YearDetail = '2013-2014'")))
        Assert.Equal(1150, Val(Scalar("Select [NetCarrying-Closing] From [Notes - Tangible assets - DisclosureOfTangibleAssetsFY12] Where CompanyID = 12 And MemberName = 'BuildingsMember' And SubClassesOfTangibleAssetsAxis = 'OwnedAssetsMember' And ClassesOfTangibleAssetsAxis = 'BuildingsMember'")))

        ' The previous year has nothing saved; the current year comes back in place.
        Raise(frmTangible.sprNotes, "ButtonClicked", New EditorNotifyEventArgs(1, 2))
        Assert.Equal("", frmTangible.sprTangibleAssets_Sheet1.Cells(2, 3).Text)
        Assert.Equal("BuildingsMember", frmTangible.sprTangibleAssets_Sheet1.Cells(2, 0).Text)
        Raise(frmTangible.sprNotes, "ButtonClicked", New EditorNotifyEventArgs(1, 1))
        Assert.Equal(1000, Val(frmTangible.sprTangibleAssets_Sheet1.Cells(2, 3).Text))
        Assert.Equal(1250, Val(frmTangible.sprTangibleAssets_Sheet1.Cells(2, 14).Text))
        Assert.Equal(100, Val(frmTangible.sprTangibleAssets_Sheet1.Cells(2, 26).Text))
        Assert.Equal("LeasedAssetsMember", frmTangible.sprTangibleAssets_Sheet1.Cells(3, 1).Text)
        frmTangible.Close()
    End Sub

    <Fact>
    Public Sub RawMaterialsConsumedComeBackForTheirYear()
        Dim frmAddInfo As New XBRL.frmAdditionalDetIncomeTaxStmt
        Opened(frmAddInfo)
        ' Row 8 is the raw materials consumed table; column 2 opens the previous year.
        Raise(frmAddInfo.sprNotes, "ButtonClicked", New EditorNotifyEventArgs(8, 2))
        With frmAddInfo.sprRawMaterialsConsumed_Sheet1
            .Cells(0, 0).Text = "RawMaterialsCategory1Member"
            .Cells(0, 1).Text = "Steel"
            .Cells(0, 2).Text = "4000"
            .Cells(1, 0).Text = "RawMaterialsCategory2Member"
            .Cells(1, 2).Text = "600"
        End With
        Handle(frmAddInfo, "btnSaveDiscloser_Click")
        Assert.Equal(2, CInt(Scalar("Select Count(*) From [NotesAdditionalInformationDetailsOfRawMaterialsConsumedFY12] Where CompanyID = 12 And YearDetail = '2012-2013'")))

        Raise(frmAddInfo.sprNotes, "ButtonClicked", New EditorNotifyEventArgs(8, 1))
        Assert.Equal("", frmAddInfo.sprRawMaterialsConsumed_Sheet1.Cells(0, 0).Text)
        Raise(frmAddInfo.sprNotes, "ButtonClicked", New EditorNotifyEventArgs(8, 2))
        Assert.Equal("RawMaterialsCategory1Member", frmAddInfo.sprRawMaterialsConsumed_Sheet1.Cells(0, 0).Text)
        Assert.Equal("Steel", frmAddInfo.sprRawMaterialsConsumed_Sheet1.Cells(0, 1).Text)
        Assert.Equal(600, Val(frmAddInfo.sprRawMaterialsConsumed_Sheet1.Cells(1, 2).Text))
        frmAddInfo.Close()
    End Sub

    <Fact>
    Public Sub AssociatesComeBackWithTheirTextAndAnswer()
        Dim frmFirst As New XBRL.frmNoteInvestmentsinAssociates
        Opened(frmFirst)
        frmFirst.RtxtDiscloser.Text = "Two associates, accounted for by the equity method."
        frmFirst.cboAssociates.Text = "Yes"
        frmFirst.sprAssociates_Sheet1.Cells(0, 0).Text = "Delta Castings Ltd"
        frmFirst.sprAssociates_Sheet1.Cells(0, 2).Text = "26"
        Handle(frmFirst, "btnSave_Click")
        frmFirst.Close()
        ' The generator writes the flag and the text block from this row.
        Assert.Equal("Yes", Scalar("Select WhetherInvested From [NotesInvestmentInAssociatesDisclosure] Where CompanyID = 12"))

        Dim frmAgain As New XBRL.frmNoteInvestmentsinAssociates
        Opened(frmAgain)
        Assert.Contains("equity method", frmAgain.RtxtDiscloser.Text)
        Assert.Equal("Yes", frmAgain.cboAssociates.Text)
        Assert.Equal(0, frmAgain.cboAssociates.SelectedIndex)
        Assert.Equal("Delta Castings Ltd", frmAgain.sprAssociates_Sheet1.Cells(0, 0).Text)
        Assert.Equal(26, Val(frmAgain.sprAssociates_Sheet1.Cells(0, 2).Text))

        ' "Yes" with no associate left is reported in the validation list.
        frmAgain.sprAssociates_Sheet1.Cells(0, 0).Text = ""
        frmAgain.sprAssociates_Sheet1.Cells(0, 2).Text = ""
        XBRL.TPXBRL.ValidationRow = 0
        Handle(frmAgain, "btnValidateData_Click")
        Assert.Equal("Details of associates", XBRL.My.MyProject.Forms.frmValidation.sprvalidation_Sheet1.Cells(0, 0).Text)
        XBRL.My.MyProject.Forms.frmValidation.Close()
        frmAgain.Close()
    End Sub

    <Fact>
    Public Sub DeleteEmptiesTheScheduleAndItsDetailTables()
        Dim frmIntangible As New XBRL.frmNoteIntangibleAssets
        Opened(frmIntangible)
        ' Row 3 is the material intangible assets table.
        Raise(frmIntangible.sprNotes, "ButtonClicked", New EditorNotifyEventArgs(3, 1))
        frmIntangible.sprMaterialIntangibleAssets_Sheet1.Cells(0, 3).Text = "900"
        Handle(frmIntangible, "btnSaveDiscloser_Click")
        frmIntangible.sprNotes_Sheet1.Cells(0, 1).Value = "{\rtf1\ansi Intangible assets are amortised over their useful lives.}"
        Handle(frmIntangible, "btnSave_Click")
        Assert.Equal(1, CInt(Scalar("Select Count(*) From [NotesIntangibleAssets] Where CompanyID = 12 And CYAmount Like '%amortised%'")))

        Handle(frmIntangible, "btnDelete_Click")
        Assert.Equal(0, CInt(Scalar("Select Count(*) From [NotesIntangibleAssets] Where CompanyID = 12")))
        Assert.Equal(0, CInt(Scalar("Select Count(*) From [Notes - Intangible assets - DisclosureOfInformationOnMaterialIndividualIntangibleAssets] Where CompanyID = 12")))
        Assert.Equal("", frmIntangible.sprMaterialIntangibleAssets_Sheet1.Cells(0, 3).Text)
        Assert.Equal("MaterialIndividualIntangibleAsset1Member", frmIntangible.sprMaterialIntangibleAssets_Sheet1.Cells(0, 0).Text)
        frmIntangible.Close()
    End Sub

End Class
