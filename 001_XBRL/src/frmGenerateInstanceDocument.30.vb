' Rebuilds two derived data sets in the XBRL notes tables for the company, financial year and
' report type held in the shared TPXBRL fields. One routine replaces the loans-and-advances
' summary with per-category sums of the detail rows. The other duplicates qualifying
' intangible-asset disclosure rows under a fixed SubMember. Both delete their earlier output and
' then insert fresh rows on the already-open shared connection TPXBRL.cnTpXBRL, reusing the shared
' TPXBRL.StrSql field for each statement's text, so running them again replaces rows rather than
' piling them up. Both log errors through LogError and return normally, and only the summary
' routine wraps its steps in a transaction.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop

Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces the summary rows for the current company, FY and report type with four category
    ''' totals taken from the detail table: advance taxes, related parties, other loans and
    ''' advances, and all loans and advances. Each insert groups by CompanyID, FY, YearDetail,
    ''' ReportType and both classification members, so each category gets one row for each distinct
    ''' combination of year detail, time-period classification and security classification present
    ''' in the selected detail rows.
    ''' </summary>
    Private Sub PrepareLoansAndAdvanceSummaryTable()
        ' Any error in any step jumps to L1, is logged, and the sub returns normally, so the
        ' caller is not told. The statements run in one transaction that is rolled back on an
        ' error, so steps finished before the error are undone. For example, a failure in the
        ' third insert leaves the summary holding the rows it had before this call.
        On Error GoTo L1

        Dim cmd As New SqlClient.SqlCommand
        ' If BeginTransaction itself fails, the handler at L1 is reached with tran still Nothing,
        ' and that is what gets passed to RollbackQuietly.
        Dim tran As SqlClient.SqlTransaction = Nothing
        ' BeginTransaction needs cnTpXBRL to be open already. Every command below must be built
        ' with tran, because SqlClient refuses to run a command without the transaction on a
        ' connection that has a pending local transaction.
        tran = TPXBRL.cnTpXBRL.BeginTransaction()
        ' The delete comes first so that running this again does not duplicate summary rows. The
        ' three parameters limit it to the current company, year and report type, leaving every
        ' other row in place. StrSql is a shared field overwritten by each statement, so after
        ' this sub it holds the last statement that ran.
        TPXBRL.StrSql = "Delete From [NotesSubclassificationFY12-LoansAndAdvancesFY12Summary]  Where CompanyID =@CompanyID And FY =@FY And ReportType=@ReportType"
        cmd = New SqlClient.SqlCommand(TPXBRL.StrSql, TPXBRL.cnTpXBRL, tran)
        ' The same three values are bound to the delete and to each insert, so the rows removed
        ' and the rows rebuilt always cover the same company, year and report type.
        cmd.Parameters.AddWithValue("@CompanyID", TPXBRL.intCompanyID)
        cmd.Parameters.AddWithValue("@FY", TPXBRL.strFY)
        cmd.Parameters.AddWithValue("@ReportType", TPXBRL.intNatureOfReport)
        cmd.ExecuteNonQuery()
        cmd = Nothing

        TPXBRL.StrSql = "Insert Into [NotesSubclassificationFY12-LoansAndAdvancesFY12Summary](CompanyID,FY,YearDetail,ReportType,ClassificationBasedOnTimePeriodMember, ClassificationOfAssetsBasedOnSecurityMember,LoansAndAdvancesGross,AllowanceForBadAndDoubtfulLoansAndAdvances,LoansAndAdvances,LoansAndAdvancesDueByDirectors,LoansAndAdvancesDueByOtherOfficers,LoansAndAdvancesDueByOthers,LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers,LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner,LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector,LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember,LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector, MemberName) " & _
            "Select CompanyID,FY,YearDetail,ReportType,ClassificationBasedOnTimePeriodMember,ClassificationOfAssetsBasedOnSecurityMember, Sum(Convert(float,Isnull(LoansAndAdvancesGross,''))) as LoansAndAdvancesGross, Sum(Convert(float,Isnull(AllowanceForBadAndDoubtfulLoansAndAdvances,''))) as AllowanceForBadAndDoubtfulLoansAndAdvances, Sum(Convert(float,Isnull(LoansAndAdvances,''))) as LoansAndAdvances, Sum(Convert(float,Isnull(LoansAndAdvancesDueByDirectors,''))) as LoansAndAdvancesDueByDirectors, Sum(Convert(float,Isnull(LoansAndAdvancesDueByOtherOfficers,''))) as LoansAndAdvancesDueByOtherOfficers, Sum(Convert(float,Isnull(LoansAndAdvancesDueByOthers,''))) as LoansAndAdvancesDueByOthers, Sum(Convert(float,Isnull(LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers,''))) as LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers,  Sum(Convert(float,Isnull(LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner,''))) as LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner,  Sum(Convert(float,Isnull(LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector,''))) as LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector,  Sum(Convert(float,Isnull(LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember,''))) as LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember, Sum(Convert(float,Isnull(LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector,''))) as LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector,'AdvanceTaxMember' as  MemberName From [NotesSubclassificationFY12-LoansAndAdvancesFY12] Where CompanyID =@CompanyID And FY =@FY And ReportType=@ReportType And MemberName IN('AdvanceIncomeTaxPaidMember','AdvanceSalesTaxVATPaidMember','TaxDeductedAtSourceMember','AdvanceFringeBenefitTaxPaidMember','OtherAdvanceTaxesMember') " & _
            " Group By CompanyID,FY,YearDetail,ReportType, ClassificationBasedOnTimePeriodMember,ClassificationOfAssetsBasedOnSecurityMember"
        ' Advance-tax totals. Isnull(col,'') followed by Convert(float, ...) makes NULL and empty
        ' text count as 0 in the sums. Text that is not numeric in any summed column makes the
        ' conversion fail and sends control to L1. Example: in one group,
        ' AdvanceIncomeTaxPaidMember has gross 100, TaxDeductedAtSourceMember has gross 50, and
        ' both allowances are NULL. This yields one AdvanceTaxMember row with gross 150 and
        ' allowance 0.
        cmd = New SqlClient.SqlCommand(TPXBRL.StrSql, TPXBRL.cnTpXBRL, tran)
        cmd.Parameters.AddWithValue("@CompanyID", TPXBRL.intCompanyID)
        cmd.Parameters.AddWithValue("@FY", TPXBRL.strFY)
        cmd.Parameters.AddWithValue("@ReportType", TPXBRL.intNatureOfReport)
        cmd.ExecuteNonQuery()
        cmd = Nothing

        ' Insert for Loans to related party
        TPXBRL.StrSql = "Insert Into [NotesSubclassificationFY12-LoansAndAdvancesFY12Summary](CompanyID,FY,YearDetail,ReportType,ClassificationBasedOnTimePeriodMember, ClassificationOfAssetsBasedOnSecurityMember,LoansAndAdvancesGross,AllowanceForBadAndDoubtfulLoansAndAdvances,LoansAndAdvances,LoansAndAdvancesDueByDirectors,LoansAndAdvancesDueByOtherOfficers,LoansAndAdvancesDueByOthers,LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers,LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner,LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector,LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember,LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector, MemberName) " & _
            "Select CompanyID,FY,YearDetail,ReportType,ClassificationBasedOnTimePeriodMember,ClassificationOfAssetsBasedOnSecurityMember, Sum(Convert(float,Isnull(LoansAndAdvancesGross,''))) as LoansAndAdvancesGross, Sum(Convert(float,Isnull(AllowanceForBadAndDoubtfulLoansAndAdvances,''))) as AllowanceForBadAndDoubtfulLoansAndAdvances, Sum(Convert(float,Isnull(LoansAndAdvances,''))) as LoansAndAdvances, Sum(Convert(float,Isnull(LoansAndAdvancesDueByDirectors,''))) as LoansAndAdvancesDueByDirectors, Sum(Convert(float,Isnull(LoansAndAdvancesDueByOtherOfficers,''))) as LoansAndAdvancesDueByOtherOfficers, Sum(Convert(float,Isnull(LoansAndAdvancesDueByOthers,''))) as LoansAndAdvancesDueByOthers, Sum(Convert(float,Isnull(LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers,''))) as LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers,  Sum(Convert(float,Isnull(LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner,''))) as LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner,  Sum(Convert(float,Isnull(LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector,''))) as LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector,  Sum(Convert(float,Isnull(LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember,''))) as LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember, Sum(Convert(float,Isnull(LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector,''))) as LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector,'LoansAndAdvancesToRelatedPartiesMember' as  MemberName From [NotesSubclassificationFY12-LoansAndAdvancesFY12] Where CompanyID =@CompanyID And FY =@FY And ReportType=@ReportType And MemberName IN('LoansAdvancesGivenSubsidiariesMember','LoansAdvancesGivenAssociatesMember','LoansAdvancesGivenDirectorsMember','LoansAdvancesGivenOtherRelatedPartiesMember') " & _
            " Group By CompanyID,FY,YearDetail,ReportType, ClassificationBasedOnTimePeriodMember,ClassificationOfAssetsBasedOnSecurityMember"
        ' Related-party totals. The four MemberName values for subsidiaries, associates, directors
        ' and other related parties roll up into LoansAndAdvancesToRelatedPartiesMember, grouped
        ' and null-handled the same way as the advance-tax totals.
        cmd = New SqlClient.SqlCommand(TPXBRL.StrSql, TPXBRL.cnTpXBRL, tran)
        cmd.Parameters.AddWithValue("@CompanyID", TPXBRL.intCompanyID)
        cmd.Parameters.AddWithValue("@FY", TPXBRL.strFY)
        cmd.Parameters.AddWithValue("@ReportType", TPXBRL.intNatureOfReport)
        cmd.ExecuteNonQuery()
        cmd = Nothing


        'Insert for Other Loans and Advances Category
        TPXBRL.StrSql = "Insert Into [NotesSubclassificationFY12-LoansAndAdvancesFY12Summary](CompanyID,FY,YearDetail,ReportType,ClassificationBasedOnTimePeriodMember, ClassificationOfAssetsBasedOnSecurityMember,LoansAndAdvancesGross,AllowanceForBadAndDoubtfulLoansAndAdvances,LoansAndAdvances,LoansAndAdvancesDueByDirectors,LoansAndAdvancesDueByOtherOfficers,LoansAndAdvancesDueByOthers,LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers,LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner,LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector,LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember,LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector, MemberName) " & _
            "Select CompanyID,FY,YearDetail,ReportType,ClassificationBasedOnTimePeriodMember,ClassificationOfAssetsBasedOnSecurityMember, Sum(Convert(float,Isnull(LoansAndAdvancesGross,''))) as LoansAndAdvancesGross, Sum(Convert(float,Isnull(AllowanceForBadAndDoubtfulLoansAndAdvances,''))) as AllowanceForBadAndDoubtfulLoansAndAdvances, Sum(Convert(float,Isnull(LoansAndAdvances,''))) as LoansAndAdvances, Sum(Convert(float,Isnull(LoansAndAdvancesDueByDirectors,''))) as LoansAndAdvancesDueByDirectors, Sum(Convert(float,Isnull(LoansAndAdvancesDueByOtherOfficers,''))) as LoansAndAdvancesDueByOtherOfficers, Sum(Convert(float,Isnull(LoansAndAdvancesDueByOthers,''))) as LoansAndAdvancesDueByOthers, Sum(Convert(float,Isnull(LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers,''))) as LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers,  Sum(Convert(float,Isnull(LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner,''))) as LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner,  Sum(Convert(float,Isnull(LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector,''))) as LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector,  Sum(Convert(float,Isnull(LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember,''))) as LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember, Sum(Convert(float,Isnull(LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector,''))) as LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector,'OtherLoansAndAdvancesMember' as  MemberName From [NotesSubclassificationFY12-LoansAndAdvancesFY12] Where CompanyID =@CompanyID And FY =@FY And ReportType=@ReportType And MemberName IN('PrepaidExpensesMember','AdvanceIncomeTaxPaidMember','AdvanceSalesTaxVATPaidMember','TaxDeductedAtSourceMember','AdvanceFringeBenefitTaxPaidMember','OtherAdvanceTaxesMember','MATCreditEntitlementMember','CenvatReceivableMember','VATReceivableMember','ServiceTaxReceivableMember','OtherTaxesReceivableMember','ExportIncentivesReceivablesMember','InterestIncomeAccruedButNotDueMember','IntercorporateDepositsMember','DepositsWithStatutoryAuthoritiesMember','OtherDepositAssetsMember','NotesReceivableMember','ClaimsRecoverableMember','ShareApplicationMoneyGivenMember','OtherLoansAndAdvancesOthersMember') " & _
            " Group By CompanyID,FY,YearDetail,ReportType, ClassificationBasedOnTimePeriodMember,ClassificationOfAssetsBasedOnSecurityMember"
        ' The other-loans list also contains all five advance-tax members, so those detail rows
        ' are summed both here and into AdvanceTaxMember. In the example above, the
        ' OtherLoansAndAdvancesMember row for that group would include the same 150. None of the
        ' related-party members appear in this list.
        cmd = New SqlClient.SqlCommand(TPXBRL.StrSql, TPXBRL.cnTpXBRL, tran)
        cmd.Parameters.AddWithValue("@CompanyID", TPXBRL.intCompanyID)
        cmd.Parameters.AddWithValue("@FY", TPXBRL.strFY)
        cmd.Parameters.AddWithValue("@ReportType", TPXBRL.intNatureOfReport)
        cmd.ExecuteNonQuery()
        cmd = Nothing

        ' Insert classification based on cur-non-cur time period data
        TPXBRL.StrSql = "Insert Into [NotesSubclassificationFY12-LoansAndAdvancesFY12Summary](CompanyID,FY,YearDetail,ReportType,ClassificationBasedOnTimePeriodMember, ClassificationOfAssetsBasedOnSecurityMember,LoansAndAdvancesGross,AllowanceForBadAndDoubtfulLoansAndAdvances,LoansAndAdvances,LoansAndAdvancesDueByDirectors,LoansAndAdvancesDueByOtherOfficers,LoansAndAdvancesDueByOthers,LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers,LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner,LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector,LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember,LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector, MemberName) " & _
            "Select CompanyID,FY,YearDetail,ReportType,ClassificationBasedOnTimePeriodMember,ClassificationOfAssetsBasedOnSecurityMember, Sum(Convert(float,Isnull(LoansAndAdvancesGross,''))) as LoansAndAdvancesGross, Sum(Convert(float,Isnull(AllowanceForBadAndDoubtfulLoansAndAdvances,''))) as AllowanceForBadAndDoubtfulLoansAndAdvances, Sum(Convert(float,Isnull(LoansAndAdvances,''))) as LoansAndAdvances, Sum(Convert(float,Isnull(LoansAndAdvancesDueByDirectors,''))) as LoansAndAdvancesDueByDirectors, Sum(Convert(float,Isnull(LoansAndAdvancesDueByOtherOfficers,''))) as LoansAndAdvancesDueByOtherOfficers, Sum(Convert(float,Isnull(LoansAndAdvancesDueByOthers,''))) as LoansAndAdvancesDueByOthers, Sum(Convert(float,Isnull(LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers,''))) as LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers,  Sum(Convert(float,Isnull(LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner,''))) as LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner,  Sum(Convert(float,Isnull(LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector,''))) as LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector,  Sum(Convert(float,Isnull(LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember,''))) as LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember, Sum(Convert(float,Isnull(LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector,''))) as LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector,'LoansAndAdvancesMember' as  MemberName From [NotesSubclassificationFY12-LoansAndAdvancesFY12] Where CompanyID =@CompanyID And FY =@FY And Isnull(ClassificationBasedOnTimePeriodMember,'') <>'' And Isnull(ClassificationOfAssetsBasedOnSecurityMember,'') <>''  And ReportType=@ReportType Group By CompanyID,FY,YearDetail,ReportType, ClassificationBasedOnTimePeriodMember,ClassificationOfAssetsBasedOnSecurityMember"
        ' LoansAndAdvancesMember has no MemberName filter, so it totals every detail row in a
        ' group. It does skip rows where either classification column is NULL or empty. The three
        ' inserts above keep such rows, so a detail row with an empty security classification adds
        ' to its category total but not to this one.
        cmd = New SqlClient.SqlCommand(TPXBRL.StrSql, TPXBRL.cnTpXBRL, tran)
        cmd.Parameters.AddWithValue("@CompanyID", TPXBRL.intCompanyID)
        cmd.Parameters.AddWithValue("@FY", TPXBRL.strFY)
        cmd.Parameters.AddWithValue("@ReportType", TPXBRL.intNatureOfReport)
        cmd.ExecuteNonQuery()
        cmd = Nothing

        ' Committing makes the delete and all four inserts visible together. If the commit itself
        ' throws, control goes to L1, which rolls back.
        tran.Commit()
        tran = Nothing
' The single exit point, reached both after a successful commit and through Resume L0 after an
' error.
L0:
        Exit Sub
L1:
        ' Err.Description is logged together with a label naming the form and this sub, before the
        ' rollback.
        LogError(Err.Description, "frmGenerateInstanceDocument-PrepareLoansAndAdvanceSummaryTable")
        RollbackQuietly(tran)
        ' Resume L0 ends the error handler and clears Err, so the sub returns as if it had
        ' succeeded.
        Resume L0
    End Sub

    ''' <summary>
    ''' Recreates copies of the additional-information rows for other intangible assets, with
    ''' SubMember set to OtherIntangibleAssetsMember, for the current company, FY and report type.
    ''' There is no transaction, so each statement takes effect on its own. If the insert fails
    ''' after the delete succeeded, the old copies are gone and no new ones exist. Because the
    ''' commands carry no transaction, this sub must not run while a transaction is pending on
    ''' cnTpXBRL.
    ''' </summary>
    Private Sub InsertAddInfoToIntangibleAsset()
        On Error GoTo L1
        Dim cmd As New SqlClient.SqlCommand
        ' The delete matches only rows where both member columns are OtherIntangibleAssetsMember,
        ' which is exactly the shape the insert below produces. It has to run first. Otherwise the
        ' insert's source filter would also pick up the earlier copies, and each run would double
        ' them.
        TPXBRL.StrSql = "Delete From [Notes - Intangible assets - DisclosureOfAdditionalInformationIntangibleAssets] Where CompanyID= @CompanyID And FY=@FY And ReportType=@ReportType And CompanyTotalIntangibleAssetsMember='OtherIntangibleAssetsMember' And SubMember ='OtherIntangibleAssetsMember'"
        cmd = New SqlClient.SqlCommand(TPXBRL.StrSql, TPXBRL.cnTpXBRL)
        cmd.Parameters.AddWithValue("@CompanyID", TPXBRL.intCompanyID)
        cmd.Parameters.AddWithValue("@FY", TPXBRL.strFY)
        cmd.Parameters.AddWithValue("@ReportType", TPXBRL.intNatureOfReport)
        cmd.ExecuteNonQuery()
        cmd = Nothing

        ' Each source row keeps its MemberName, YearDetail and descriptive columns, and both
        ' member columns are set to OtherIntangibleAssetsMember. The <> '' test drops rows whose
        ' useful-life value is empty and also rows where it is NULL, because comparing NULL yields
        ' unknown. Example: three source rows with useful lives of '5 years', empty and NULL
        ' produce one copy. Source rows with a NULL SubMember survive the delete and are copied
        ' too.
        TPXBRL.StrSql = "Insert Into [Notes - Intangible assets - DisclosureOfAdditionalInformationIntangibleAssets] (CompanyID, FY,YearDetail, ReportType,  CompanyTotalIntangibleAssetsMember,SubMember, " & _
            "MemberName,UsefulLivesOrAmortizationRatesIntangibleAssets,DescriptionOfAmortizationMethodUsed ,AmountOfReductionOrIncreaseToIntangibleAssetsDueToRevaluationOfAssetsOrReductionOfCapitalAsApplicableExplanatoryTextBlock, " & _
            " DateOfSuchReductionOrIncreaseToIntangibleAssetsExplanatoryTextBlock, DescriptionOfReasonsForPresumptionOfUsefulLifeOfIntangibleAssetsForMoreThan10Years, DescriptionOfFactorsThatPlayedSignificantRoleInDeterminingUsefulLifeOfMoreThan10Years, CarryingAmountOfIntangibleAssetsRestrictionsOnTitle,DescriptionOfExistenceOfRestrictionsOnTitleIntangibleAssets, CarryingAmountOfIntangibleAssetsPledgedAsSecurity, ContractualCommitmentsForAcquisitionOfIntangibleAssets) " & _
            "Select CompanyID, FY,YearDetail, ReportType,  'OtherIntangibleAssetsMember','OtherIntangibleAssetsMember', " & _
            "MemberName,UsefulLivesOrAmortizationRatesIntangibleAssets,DescriptionOfAmortizationMethodUsed ,AmountOfReductionOrIncreaseToIntangibleAssetsDueToRevaluationOfAssetsOrReductionOfCapitalAsApplicableExplanatoryTextBlock, " & _
            " DateOfSuchReductionOrIncreaseToIntangibleAssetsExplanatoryTextBlock, DescriptionOfReasonsForPresumptionOfUsefulLifeOfIntangibleAssetsForMoreThan10Years, DescriptionOfFactorsThatPlayedSignificantRoleInDeterminingUsefulLifeOfMoreThan10Years, CarryingAmountOfIntangibleAssetsRestrictionsOnTitle,DescriptionOfExistenceOfRestrictionsOnTitleIntangibleAssets, CarryingAmountOfIntangibleAssetsPledgedAsSecurity, ContractualCommitmentsForAcquisitionOfIntangibleAssets " & _
            "From  [Notes - Intangible assets - DisclosureOfAdditionalInformationIntangibleAssets] " & _
            " Where CompanyID= @CompanyID And FY=@FY And ReportType=@ReportType" & _
            " And CompanyTotalIntangibleAssetsMember='OtherIntangibleAssetsMember'  And UsefulLivesOrAmortizationRatesIntangibleAssets <> ''"
        ' This runs on the connection without a transaction, unlike the summary routine.
        cmd = New SqlClient.SqlCommand(TPXBRL.StrSql, TPXBRL.cnTpXBRL)
        cmd.Parameters.AddWithValue("@CompanyID", TPXBRL.intCompanyID)
        cmd.Parameters.AddWithValue("@FY", TPXBRL.strFY)
        cmd.Parameters.AddWithValue("@ReportType", TPXBRL.intNatureOfReport)
        cmd.ExecuteNonQuery()
L0:
        Exit Sub
L1:
        ' The error is logged with this sub's label and then swallowed. Nothing is rolled back, so
        ' a delete that already ran stays in effect.
        LogError(Err.Description, "frmGenerateInstanceDocument-InsertAddInfoToIntangibleAsset")
        Resume L0
    End Sub

    ''' <summary>
    ''' The body is empty and there is no Handles clause, so even if this is attached to a control's
    ''' Click event, a click does nothing.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
