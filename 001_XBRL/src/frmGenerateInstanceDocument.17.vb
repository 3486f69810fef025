' Writes XBRL facts for one database table whose rows each carry an axis member name, emitting one
' tagged element per displayable column into an XmlTextWriter that the caller has already opened.
' It reads the rows for the requested year detail, and also every year's rows for the same table,
' so members can be kept when only another year has a value. For each cell it resolves the element
' through dtTaxonomy, decides visibility from dtMandatory, the value and many table- and
' member-specific overrides, and builds or reuses a period context. It writes the fact, then
' records it in dtElementTaging, so an element and context pair already written is never repeated.
' The TAG counter lnTAG and dtElementTaging are shared with the caller, so successive calls must
' keep passing the same counter.
Imports System.Xml
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Math
Imports System.IO
Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strAxis1 selects the namespace prefix used for member contexts, strDecimals supplies the
    ''' decimals attribute for monetary and shares facts, and strConitionElement names a column that
    ''' gates whole rows. blnIntangibleMaterialSummary replaces both queries with a grouped
    ''' per-member total. lnTAG is ByRef, so the caller sees every increment and ids stay unique
    ''' across calls.
    ''' </summary>
    Private Sub WriteScheduleDetailsWithOneAxisAndMembers(ByVal strTableName As String, ByVal strAxis1 As String, ByRef textWriter As XmlTextWriter, ByRef lnTAG As Long, ByVal strDecimals As String, ByVal strStartElement As String, ByVal strYearDetail As String, Optional ByVal intRowRef As Integer = 0, Optional ByVal strConitionElement As String = "", Optional ByVal blnIntangibleMaterialSummary As Boolean = False)
        ' Any runtime error jumps to LogError. That handler closes an element left open and
        ' abandons the rest of this table, so later rows and columns are not written.
        On Error GoTo LogError
        Dim blnDisplayElement As Boolean
        Dim strContextReference As String
        Dim strLocalElementName As String
        Dim dsDetails As New DataSet
        Dim dsDetails2 As DataSet
        Dim dtDetails As New DataTable
        Dim dtDetails2 As New DataTable
        dsDetails2 = New DataSet
        ' Set True only between WriteStartElement and WriteEndElement. The error handler uses it
        ' to close a half-written element.
        Dim blnStartElementWrited As Boolean
        blnStartElementWrited = False
        'Check If The Database Connection Is Open Or Not
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If
        Dim i As Integer
        Dim j As Integer
        Dim strPrefix As String
        Dim strElementPrefix As String
        Dim drSegmentGoodsPurchased As DataRow()
        Dim intCntGoodsPurchased As Double
        Dim J2 As Short
        Dim intCntReceivables As Double
        Dim J3 As Short
        Dim intCntTradeReceivables As Double
        Dim J4 As Short
        Dim J5 As Short
        Dim strColumnNameWithoutBracket As String
        Dim strContext As String
        Dim strMember As String
        Dim drNewContextRow As DataRow
        ' Current rows: company, FY, report type and the requested year detail, in ID order so
        ' facts are written in entry order. The table name is placed inside brackets because table
        ' names contain spaces and hyphens.
        StrSql = "Select * From [" & strTableName & "] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString() & " And YearDetail = @YearDetail Order by ID"
        Dim strSqlForMember As String
        ' Same filter without YearDetail, so it returns the member's rows for every year detail.
        ' The conditional checks below sum over these rows.
        strSqlForMember = "Select * From [" & strTableName & "] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString() & " Order by ID"
        If blnIntangibleMaterialSummary Then
            ' Summary mode gives one row per intangible-asset member, holding the float sum of its
            ' carrying amount with only positive amounts kept. The member column is selected twice
            ' so that a MemberName column exists for the row loop below.
            StrSql = "Select MaterialIndividualIntangibleAssetsMember,MaterialIndividualIntangibleAssetsMember as MemberName,Sum(Convert(float,CarryingAmountOfMaterialIntangibleAsset)) CarryingAmountOfMaterialIntangibleAsset From [Notes - Intangible assets - DisclosureOfInformationOnMaterialIndividualIntangibleAssets] Where CompanyID =" & intCompanyID.ToString & " And ReportType = " & intNatureOfReport.ToString & " And FY = @FY And YearDetail = @YearDetail and Convert(float,CarryingAmountOfMaterialIntangibleAsset)>0 Group by MaterialIndividualIntangibleAssetsMember,MaterialIndividualIntangibleAssetsMember"
            strSqlForMember = "Select MaterialIndividualIntangibleAssetsMember,MaterialIndividualIntangibleAssetsMember as MemberName,Sum(Convert(float,CarryingAmountOfMaterialIntangibleAsset)) CarryingAmountOfMaterialIntangibleAsset From [Notes - Intangible assets - DisclosureOfInformationOnMaterialIndividualIntangibleAssets] Where CompanyID =" & intCompanyID.ToString & " And ReportType = " & intNatureOfReport.ToString & " And FY = @FY and Convert(float,CarryingAmountOfMaterialIntangibleAsset)>0 Group by MaterialIndividualIntangibleAssetsMember,MaterialIndividualIntangibleAssetsMember"

        End If
        Dim daDetail As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(StrSql, cnTpXBRL)
        ' A Nothing FY or year detail is sent as an empty string, because AddWithValue with
        ' Nothing would leave the parameter without a value.
        daDetail.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        daDetail.SelectCommand.Parameters.AddWithValue("@YearDetail", If(strYearDetail, ""))
        ' Each adapter fills its own DataSet under the same table key, so the two result sets do
        ' not collide.
        daDetail.Fill(dsDetails, "strTableName")
        dtDetails = dsDetails.Tables("strTableName")
        Dim daDetail2 As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(strSqlForMember, cnTpXBRL)
        daDetail2.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        daDetail2.Fill(dsDetails2, "strTableName")
        dtDetails2 = dsDetails2.Tables("strTableName")
        strColumnNameWithoutBracket = ""
        ' Prefix of the axis element for member contexts. If the axis is missing from dtTaxonomy,
        ' indexing (0) raises an error, and the handler then ends the method before any fact is
        ' written.
        strPrefix = dtTaxonomy.Select("ElementName='" & strAxis1 & "'")(0).Item("Prefix")
        strContext = ""
        ' strContext is cleared per row so that a context built for one member does not carry into
        ' the next.
        For i = 0 To dtDetails.Rows.Count - 1
            strContext = ""
            ' A null MemberName becomes "", so the EndsWith test fails. Rows whose member name
            ' does not end in "Member" are skipped completely.
            Dim strMemberName As Object = IIf(IsDBNull(dtDetails.Rows(i).Item("MemberName")), "", dtDetails.Rows(i).Item("MemberName"))
            If strMemberName.EndsWith("Member") Then
                strMember = dtDetails.Rows(i).Item("MemberName")
                ' Asterisks are stripped, so " *DoubtfulMember" becomes "DoubtfulMember", the form
                ' the member comparisons below expect.
                strMember = strMember.Replace("*", "").Trim
                'FY 12 Disclosure Starts
                'Check If Both Contitional ELement Value Is Present Or Not
                If strTableName = "NotesSubclassificationFY12-DetailsLongTermTradeReceivablesFY12" Then
                    If strConitionElement <> "" Then
                        If Val(IIf(IsDBNull(dtDetails.Rows(i).Item(strConitionElement)), 0, dtDetails.Rows(i).Item(strConitionElement))) <> 0 Then
                            'Continue write            
                        Else
                            intCntGoodsPurchased = 0
                            ' The DataTable Select is evaluated again on each pass; Val turns each
                            ' stored value into a number for the sum.
                            For J2 = 0 To dtDetails2.Select("MemberName='" & strMember & "'").Length() - 1
                                intCntGoodsPurchased = intCntGoodsPurchased + Val(dtDetails2.Select("MemberName='" & strMember & "'")(J2).Item(strConitionElement))
                            Next
                            If intCntGoodsPurchased > 0 Then
                                'Continue Write
                            Else
                                GoTo NextRecord
                            End If
                        End If
                    Else
                        'Continue Write
                    End If
                ElseIf strTableName = "NotesSubclassificationFY12-DetailsTradeReceivablesFY12" Then
                    If strConitionElement <> "" Then
                        If Val(IIf(IsDBNull(dtDetails.Rows(i).Item(strConitionElement)), 0, dtDetails.Rows(i).Item(strConitionElement))) <> 0 Then
                            'Continue write            
                        Else
                            intCntReceivables = 0
                            For J3 = 0 To dtDetails2.Select("MemberName='" & strMember & "'").Length() - 1
                                intCntReceivables = intCntReceivables + Val(dtDetails2.Select("MemberName='" & strMember & "'")(J3).Item(strConitionElement))
                            Next
                            If intCntReceivables > 0 Then
                                'Continue Write
                            Else
                                GoTo NextRecord
                            End If
                        End If
                    Else
                        'Continue Write
                    End If
                Else
                    ' Every other table with a condition column keeps a row only when that column
                    ' holds non-empty text. A null value counts as empty, so that row is skipped.
                    If strConitionElement <> "" Then
                        If IIf(IsDBNull(dtDetails.Rows(i).Item(strConitionElement)), "", dtDetails.Rows(i).Item(strConitionElement)) <> "" Then
                            'COntinue Write            
                        Else
                            GoTo NextRecord
                        End If
                    Else
                        'Continue Write
                    End If
                End If

                ' Each column of the row is a candidate fact. blnDisplayElement restarts False per
                ' column and the rules below may set or reset it, so the last rule that touches it
                ' wins.
                For j = 0 To dtDetails.Columns.Count - 1
                    blnDisplayElement = False
                    strColumnNameWithoutBracket = ""
                    strLocalElementName = dtDetails.Columns(j).ColumnName
                    ' Column names may carry a period suffix. The fixed lengths match the
                    ' suffixes: 8 for "-Opening" and "-Closing", 16 for "-Brought Forward", 25 for
                    ' "-Carried to Balance Sheet". Example: "Inventories-Opening" gives element
                    ' "Inventories".
                    strLocalElementName = strLocalElementName.Replace("*", "").Trim
                    'FY 12 Disclosure
                    If strLocalElementName.EndsWith("-Opening") Then
                        strColumnNameWithoutBracket = strLocalElementName.Substring(0, strLocalElementName.Length - 8)
                    ElseIf strLocalElementName.EndsWith("-Closing") Then
                        strColumnNameWithoutBracket = strLocalElementName.Substring(0, strLocalElementName.Length - 8)
                    ElseIf strLocalElementName.EndsWith("-Brought Forward") Then
                        strColumnNameWithoutBracket = strLocalElementName.Substring(0, strLocalElementName.Length - 16)
                    ElseIf strLocalElementName.EndsWith("-Carried to Balance Sheet") Then
                        strColumnNameWithoutBracket = strLocalElementName.Substring(0, strLocalElementName.Length - 25)
                    Else
                        strColumnNameWithoutBracket = strLocalElementName
                    End If
                    ' On a first-year filing, opening balances of the current FY are not written,
                    ' because that would need a context one year before the current year.
                    If strLocalElementName.EndsWith("-Opening") And strYearDetail = strFY And chkFirstYearOfFiling.Checked = True Then
                        GoTo NextColumn
                    End If

                    ' Columns whose cleaned name is not a taxonomy element produce no fact.
                    If dtTaxonomy.Select("ElementName ='" & strColumnNameWithoutBracket & "'").Length() = 0 Then
                        GoTo NextColumn
                    End If
                    strElementPrefix = dtTaxonomy.Select("ElementName='" & strColumnNameWithoutBracket & "'")(0).Item("Prefix")
                    ' Abstract taxonomy elements are never written as facts.
                    If dtTaxonomy.Select("ElementName='" & strColumnNameWithoutBracket & "'")(0).Item("Abstract") <> "true" Then

                        'Check IsMandatory or Not, If Mandatory Them write irrespective To The DataType
                        If dtMandatory.Select("ElementName='" & strColumnNameWithoutBracket & "'").Length > 0 Then
                            blnDisplayElement = True
                        End If
                        If blnDisplayElement = False Then
                            ' Otherwise a non-empty value is needed, and numeric types also need a
                            ' nonzero Val. Example: "0.00" in a monetary column gives Val 0 and is
                            ' hidden, while any non-empty text in a string column is shown.
                            If CStr(IIf(IsDBNull(dtDetails.Rows(i).Item(strLocalElementName)), "", dtDetails.Rows(i).Item(strLocalElementName))) <> "" Then
                                Select Case dtTaxonomy.Select("ElementName='" & strColumnNameWithoutBracket & "'")(0).Item("DataType")
                                    Case "xbrli:monetaryItemType", "num:perShareItemType", "xbrli:sharesItemType", "num:percentItemType", "xbrli:decimalItemType", "xbrli:pureItemType"
                                        If Val(IIf(IsDBNull(dtDetails.Rows(i).Item(strLocalElementName)), "", dtDetails.Rows(i).Item(strLocalElementName))) <> 0 Then
                                            blnDisplayElement = True
                                        End If
                                    Case Else
                                        blnDisplayElement = True
                                End Select

                            End If
                        End If
                        ' Trade receivables overrides. For
                        ' ClassificationOfAssetsBasedOnSecurityMember the listed director and
                        ' officer columns follow their own nonzero value, and several are then
                        ' forced hidden. For the Doubtful, UnsecuredConsideredGood and
                        ' SecuredConsideredGood members three of them are forced visible.
                        If strTableName = "NotesSubclassificationFY12-DetailsTradeReceivablesFY12" Then
                            Select Case strColumnNameWithoutBracket
                                Case "TradeReceivablesDueByFirmsInWhichAnyDirectorIsPartner", "TradeReceivablesDueByDirectors", "TradeReceivablesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector", "TradeReceivablesDueByOtherOfficers", "TradeReceivablesDueByOtherOfficers", "TradeReceivablesDueByOthers", "TradeReceivablesDueByDirectorsOtherOfficersOrOthers"
                                    If strMember = "ClassificationOfAssetsBasedOnSecurityMember" Then
                                        If Val(IIf(IsDBNull(dtDetails.Rows(i).Item(strLocalElementName)), "", dtDetails.Rows(i).Item(strLocalElementName))) <> 0 Then
                                            blnDisplayElement = True
                                        Else
                                            blnDisplayElement = False
                                        End If

                                        If strColumnNameWithoutBracket = "TradeReceivablesDueByPrivateCompaniesInWhichAnyDirectorIsDirector" Or strColumnNameWithoutBracket = "TradeReceivablesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector" Or strColumnNameWithoutBracket = "TradeReceivablesDueByFirmsInWhichAnyDirectorIsPartner" Or strColumnNameWithoutBracket = "TradeReceivablesDueByOthers" Or strColumnNameWithoutBracket = "TradeReceivablesDueByDirectorsOtherOfficersOrOthers" Or strColumnNameWithoutBracket = "TradeReceivablesDueByDirectorsOtherOfficersOrOthers" Then
                                            blnDisplayElement = False
                                        End If
                                    ElseIf strMember = "DoubtfulMember" Or strMember = "UnsecuredConsideredGoodMember" Or strMember = "SecuredConsideredGoodMember" Then
                                        If strColumnNameWithoutBracket = "TradeReceivablesDueByDirectors" Or strColumnNameWithoutBracket = "TradeReceivablesDueByOtherOfficers" Or strColumnNameWithoutBracket = "TradeReceivablesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector" Then
                                            blnDisplayElement = True
                                        End If
                                    End If
                                ' Allowance and gross amounts are always shown for this table,
                                ' even when they are zero.
                                Case "AllowanceForBadAndDoubtfulDebts", "TradeReceivablesGross"
                                    blnDisplayElement = True
                                ' The private-companies column is hidden under the classification
                                ' member. Under the three detail members it is shown when its
                                ' total across all years is positive.
                                Case "TradeReceivablesDueByPrivateCompaniesInWhichAnyDirectorIsDirector"
                                    If strMember = "ClassificationOfAssetsBasedOnSecurityMember" Then
                                        blnDisplayElement = False
                                    ElseIf strMember = "DoubtfulMember" Or strMember = "UnsecuredConsideredGoodMember" Or strMember = "SecuredConsideredGoodMember" Then
                                        intCntTradeReceivables = 0
                                        For J4 = 0 To dtDetails2.Select("MemberName='" & strMember & "'").Length() - 1
                                            intCntTradeReceivables = intCntTradeReceivables + Val(dtDetails2.Select("MemberName='" & strMember & "'")(J4).Item("TradeReceivablesDueByPrivateCompaniesInWhichAnyDirectorIsDirector"))
                                        Next
                                        If intCntTradeReceivables > 0 Then
                                            blnDisplayElement = True
                                        End If
                                        'Repeating Prev Year Column
                                        If strYearDetail = strPreviousYear And dtElementTaging.Select("ElementName ='TradeReceivablesDueByPrivateCompaniesInWhichAnyDirectorIsDirector' And ContextRefence = " & "'I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strMember & "'").Length() > 0 Then
                                            blnDisplayElement = True
                                        End If
                                    End If
                                ' The TradeReceivables total is shown when the member's
                                ' TradeReceivablesGross summed over all years is positive, or
                                ' under the same previous-year tagging check as above.
                                Case "TradeReceivables"
                                    intCntTradeReceivables = 0
                                    For J5 = 0 To dtDetails2.Select("MemberName='" & strMember & "'").Length() - 1
                                        intCntTradeReceivables = intCntTradeReceivables + Val(dtDetails2.Select("MemberName='" & strMember & "'")(J5).Item("TradeReceivablesGross"))
                                    Next
                                    If intCntTradeReceivables > 0 Then
                                        blnDisplayElement = True
                                    End If
                                    'Repeating Prev Year Column
                                    If strYearDetail = strPreviousYear And dtElementTaging.Select("ElementName ='TradeReceivables' And ContextRefence = " & "'I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strMember & "'").Length() > 0 Then
                                        blnDisplayElement = True
                                    End If
                            End Select
                        End If
                        ' Long-term trade receivables repeat the trade receivables pattern.
                        ' Director and officer columns depend on the member, and the allowance,
                        ' gross and net totals are always shown.
                        If strTableName = "NotesSubclassificationFY12-DetailsLongTermTradeReceivablesFY12" Then
                            Select Case strColumnNameWithoutBracket
                                Case "LongTermTradeReceivablesDueByDirectors", "LongTermTradeReceivablesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector", "LongTermTradeReceivablesDueByOtherOfficers", "LongTermTradeReceivablesDueByOtherOfficers", "LongTermTradeReceivablesDueByOthers", "LongTermTradeReceivablesDueByDirectorsOtherOfficersOrOthers"
                                    If strMember = "ClassificationOfAssetsBasedOnSecurityMember" Then
                                        If Val(IIf(IsDBNull(dtDetails.Rows(i).Item(strLocalElementName)), "", dtDetails.Rows(i).Item(strLocalElementName))) <> 0 Then
                                            blnDisplayElement = True
                                        Else
                                            blnDisplayElement = False
                                        End If
                                        If strColumnNameWithoutBracket = "LongTermTradeReceivablesDueByOthers" Or strColumnNameWithoutBracket = "LongTermTradeReceivablesDueByDirectorsOtherOfficersOrOthers" Or strColumnNameWithoutBracket = "LongTermTradeReceivablesDueByDirectorsOtherOfficersOrOthers" Then
                                            blnDisplayElement = False
                                        End If
                                    ElseIf strMember = "DoubtfulMember" Or strMember = "UnsecuredConsideredGoodMember" Or strMember = "SecuredConsideredGoodMember" Then
                                        If strColumnNameWithoutBracket = "LongTermTradeReceivablesDueByDirectors" Or strColumnNameWithoutBracket = "LongTermTradeReceivablesDueByOtherOfficers" Or strColumnNameWithoutBracket = "LongTermTradeReceivablesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector" Then
                                            blnDisplayElement = True
                                        End If

                                    End If
                                Case "AllowancesForBadAndDoubtfulDebts", "LongTermTradeReceivablesGross", "LongTermTradeReceivables"
                                    blnDisplayElement = True
                            End Select
                        End If
                        ' Mode of valuation is always reported for inventories.
                        If strTableName = "NotesSubclassificationFY12-DetailsInventoriesFY12" Then
                            If strColumnNameWithoutBracket = "ModeOfValuation" Then
                                blnDisplayElement = True
                            End If
                        End If
                        ' This rule is not limited to one table: GoodsInTransit is forced visible
                        ' in every table that has it.
                        If strColumnNameWithoutBracket = "GoodsInTransit" Then
                            blnDisplayElement = True
                        End If
                        ' NatureOfOtherInventories is hidden for the named standard inventory
                        ' members and shown for any other member, so only extra categories carry a
                        ' description.
                        If strTableName = "NotesSubclassificationFY12-DetailsInventoriesFY12" Then
                            Select Case strMember
                                Case "CompanyTotalInventoriesMember", "RawMaterialsMember", "WorkInProgressMember", "FinishedGoodsMember", "StockInTradeMember", "StoresAndSparesMember", "LooseToolsMember", "TransferableDevelopmentRightsMember", "CertifiedEmissionRightsMember"
                                    If strColumnNameWithoutBracket = "NatureOfOtherInventories" Then
                                        blnDisplayElement = False
                                    End If
                                Case Else
                                    If strColumnNameWithoutBracket = "NatureOfOtherInventories" Then
                                        blnDisplayElement = True
                                    End If
                            End Select
                        End If
                        ' Every listed secondary-segment column is shown, zero or empty included.
                        If strTableName = "Notes - Segments - DetailsOfSecondaryReportableSegmentsFY12" Then
                            Select Case strColumnNameWithoutBracket
                                Case "NatureOfSecondaryReportableSegment", "RevenueSecondaryReportableSegment", "SegmentResultSecondaryReportableSegment", "AssetsSecondaryReportableSegment", "LiabilitiesSecondaryReportableSegment", "DescriptionOfTypesOfProductsAndServicesIncludedInEachReportedSegmentSecondaryReportableSegment"
                                    blnDisplayElement = True
                            End Select
                        End If
                        ' Every listed primary-segment column is shown in the same way.
                        If strTableName = "Notes - Segments - DetailsOfPrimaryReportableSegmentsFY12" Then
                            Select Case strColumnNameWithoutBracket
                                Case "NatureOfPrimaryReportableSegment", "RevenuePrimaryReportableSegment", "SegmentResultPrimaryReportableSegment", "AssetsPrimaryReportableSegment", "LiabilitiesPrimaryReportableSegment", "DescriptionOfTypesOfProductsAndServicesIncludedInEachReportedSegmentPrimaryReportableSegment"
                                    blnDisplayElement = True
                            End Select
                        End If
                        ' The defined-benefit liability or asset is always written for this table.
                        If strTableName = "NotesOfDefinedBenefitPlansFY12" Then
                            If strColumnNameWithoutBracket = "LiabilityAssetOfDefinedBenefitPlans" Then
                                blnDisplayElement = True
                            End If
                        End If
                        'Dont Write The Particular Mem ber when it matches with Element Name
                        If strMember = "CompanyTotalInventoriesMember" And strColumnNameWithoutBracket = "NatureOfOtherInventories" Then
                            GoTo NextColumn
                        End If
                        ' Inter-segment revenue is forced visible whenever the primary segments
                        ' axis is in use, whichever table is being written.
                        If strAxis1 = "EnterprisesPrimaryReportableSegmentsAxis" And strColumnNameWithoutBracket = "RevenuesFromTransactionsWithOtherReportableSegmentsOfSameEnterprisePrimaryReportableSegment" Then
                            blnDisplayElement = True
                        End If
                        ' The first finished-goods category always reports sales and its opening
                        ' and closing inventory.
                        If strAxis1 = "CategoriesOfManufacturedAndTradedGoodsAxis" And strMember = "FinishedGoodsCategory1Member" Then
                            Select Case strColumnNameWithoutBracket
                                Case "AmountOfSales", "AmountOfClosingInventory", "AmountOfOpeningInventory"
                                    blnDisplayElement = True
                            End Select
                        End If


                        'purchase of trading goods - segment wise
                        Select Case strTableName
                            ' For these additional-information tables every non-abstract taxonomy
                            ' column is written, overriding all the hides above.
                            Case "NotesAdditionalInformationDetailsOfGoodsPurchasedFY12", "NotesAdditionalInformationDetailsOfManufacturedAndTradedGoodsFY12", "NotesAdditionalInformationDetailsOfWorkInProgressFY12", "NotesAdditionalInformationDetailsOfPurchasesAndSalesOfTradingCompaniesFY12", "NotesAdditionalInformationDetailsOfRawMaterialsSparePartsAndComponentsConsumedFY12"
                                blnDisplayElement = True
                        End Select
                        ' Auditor opinion columns depend only on non-blank trimmed text, which
                        ' overrides even the mandatory rule.
                        If strTableName = "DetailsAuditorOpinionFY12" Then
                            If IIf(IsDBNull(dtDetails.Rows(i).Item(strLocalElementName)), "", dtDetails.Rows(i).Item(strLocalElementName)).ToString.Trim <> "" Then
                                blnDisplayElement = True
                            Else
                                blnDisplayElement = False
                            End If
                        End If
                        ' Context selection starts here.
                        If blnDisplayElement = True Then
                            strContextReference = ""
                            Dim blnMemberDimension As Boolean
                            blnMemberDimension = False
                            ' These member names are treated as the total or default member. Their
                            ' facts get plain period contexts without a member segment, built by
                            ' CreateContextReferenceCYPY.
                            Select Case strMember
                                Case "GoodsPurchasedMember", "ClassificationOfAssetsBasedOnSecurityMember", "CompanyTotalInventoriesMember", "MaterialIndividualIntangibleAssetsMember", "AuditorsRemarkMember", "DefinedBenefitPlansMember", "EnterprisesPrimaryReportableSegmentsMember", "EnterprisesSecondaryReportableSegmentsMember", "AggregatedTimeBandsMember", "ClassesOfAssetsMember", "PrimaryReportableSegmentsMember", "CompanyTotalOtherProvisionsMember", "CompanyTotalContingentLiabilitiesMember", "StockOptionsMember", "RawMaterialsConsumedMember"
                                    blnMemberDimension = True
                            End Select
                            ' Inventories is never written under a default member.
                            If blnMemberDimension = True And strColumnNameWithoutBracket = "Inventories" Then
                                GoTo NextColumn
                            End If
                            ' Duration facts use "D" plus the last four characters of
                            ' strYearDetail, for example "D2012". Facts under a non-default member
                            ' append a hyphen and the strContext value left after
                            ' CreateContextReferenceNew, giving a reference like "D2012-" followed
                            ' by that value.
                            If dtTaxonomy.Select("ElementName='" & strColumnNameWithoutBracket & "'")(0).Item("PeriodType") = "duration" Then
                                If blnMemberDimension = True Then
                                    CreateContextReferenceCYPY("D", Microsoft.VisualBasic.Right(strYearDetail, 4), textWriter)
                                    strContextReference = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4)
                                Else
                                    CreateContextReferenceNew("D", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strContext, textWriter, strMember, strPrefix, strAxis1, strMember, "", "", "", "", "", "", False, "")
                                    strContextReference = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strContext
                                End If
                            ElseIf dtTaxonomy.Select("ElementName='" & strColumnNameWithoutBracket & "'")(0).Item("PeriodType") = "instant" Then
                                ' Opening and brought-forward instants belong to the prior year
                                ' end: "2012" minus 1 coerces to 2011, giving "I2011" or "I2011-"
                                ' followed by the context value.
                                If strLocalElementName.EndsWith("-Opening") Or strLocalElementName.EndsWith("-Brought Forward") Then
                                    If blnMemberDimension = True Then
                                        CreateContextReferenceCYPY("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString, textWriter)
                                        strContextReference = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString
                                    Else
                                        CreateContextReferenceNew("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString, strTableName, strContext, textWriter, strMember, strPrefix, strAxis1, strMember, "", "", "", "", "", "", False, "")
                                        strContextReference = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString & "-" & strContext
                                    End If
                                Else
                                    ' Closing, carried and plain instant values use the year's own
                                    ' end, for example "I2012".
                                    If blnMemberDimension = True Then
                                        CreateContextReferenceCYPY("I", Microsoft.VisualBasic.Right(strYearDetail, 4), textWriter)
                                        strContextReference = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4)
                                    Else
                                        CreateContextReferenceNew("I", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strContext, textWriter, strMember, strPrefix, strAxis1, strMember, "", "", "", "", "", "", False, "")
                                        strContextReference = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strContext
                                    End If
                                End If
                            End If
                            ' A fact is written only when no row in dtElementTaging has the same
                            ' element and context. This prevents duplicate facts across rows,
                            ' tables and calls.
                            Select Case dtElementTaging.Select("ElementName ='" & strColumnNameWithoutBracket & "' And ContextRefence ='" & strContextReference & "'").Length
                                Case 0
                                    ' The counter is incremented before use, so ids run TAG1, TAG2
                                    ' and onward, and the ByRef parameter keeps them unique for
                                    ' the whole document.
                                    lnTAG = lnTAG + 1
                                    textWriter.WriteStartElement(strElementPrefix & ":" & strColumnNameWithoutBracket)
                                    blnStartElementWrited = True
                                    textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                                    ' Monetary and shares facts take the caller's decimals,
                                    ' percent takes 4, decimal and pure take 2, and per-share
                                    ' takes INF. Text, date and boolean facts get no decimals
                                    ' attribute.
                                    Select Case dtTaxonomy.Select("ElementName='" & strColumnNameWithoutBracket & "'")(0).Item("DataType")
                                        Case "xbrli:monetaryItemType"
                                            textWriter.WriteAttributeString("decimals", strDecimals)
                                        Case "num:percentItemType"
                                            textWriter.WriteAttributeString("decimals", "4")
                                        Case "xbrli:decimalItemType", "xbrli:pureItemType"
                                            textWriter.WriteAttributeString("decimals", "2")
                                        Case "num:perShareItemType"
                                            textWriter.WriteAttributeString("decimals", "INF")
                                        Case "xbrli:sharesItemType"
                                            textWriter.WriteAttributeString("decimals", strDecimals)
                                    End Select
                                    ' contextRef is omitted only when the taxonomy period type is
                                    ' neither duration nor instant.
                                    If strContextReference <> "" Then
                                        textWriter.WriteAttributeString("contextRef", strContextReference)
                                    End If
                                    Select Case dtTaxonomy.Select("ElementName='" & strColumnNameWithoutBracket & "'")(0).Item("DataType")
                                        Case "xbrli:monetaryItemType"
                                            textWriter.WriteAttributeString("unitRef", "INR")
                                            ' Monetary values are scaled by ConvertToActualAmount
                                            ' from the company's rounding level. A null value
                                            ' becomes 0 before scaling.
                                            textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dtDetails.Rows(i).Item(strLocalElementName)), 0, dtDetails.Rows(i).Item(strLocalElementName)))))
                                        Case "xbrli:decimalItemType"
                                            textWriter.WriteAttributeString("unitRef", "INR")
                                            textWriter.WriteString(Val(IIf(IsDBNull(dtDetails.Rows(i).Item(strLocalElementName)), 0, dtDetails.Rows(i).Item(strLocalElementName))))
                                        Case "num:perShareItemType"
                                            textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                            textWriter.WriteString(Val(IIf(IsDBNull(dtDetails.Rows(i).Item(strLocalElementName)), 0, dtDetails.Rows(i).Item(strLocalElementName))))
                                        Case "num:percentItemType"
                                            textWriter.WriteAttributeString("unitRef", "Pure")
                                            ' Percent values are stored as whole percentages and
                                            ' written as fractions: 12.5 becomes 0.125. Pure
                                            ' values are scaled the same way below.
                                            textWriter.WriteString(Val(IIf(IsDBNull(dtDetails.Rows(i).Item(strLocalElementName)), 0, dtDetails.Rows(i).Item(strLocalElementName))) * 0.01)
                                        Case "xbrli:pureItemType"
                                            textWriter.WriteAttributeString("unitRef", "Pure")
                                            textWriter.WriteString(Val(IIf(IsDBNull(dtDetails.Rows(i).Item(strLocalElementName)), 0, dtDetails.Rows(i).Item(strLocalElementName))) * 0.01)
                                        Case "xbrli:sharesItemType"
                                            textWriter.WriteAttributeString("unitRef", "Shares")
                                            textWriter.WriteString(Val(IIf(IsDBNull(dtDetails.Rows(i).Item(strLocalElementName)), 0, dtDetails.Rows(i).Item(strLocalElementName))))
                                        Case "xbrli:dateItemType"
                                            ' An empty date leaves the element empty. Otherwise
                                            ' the text is parsed with CDate and written as
                                            ' yyyy-MM-dd, and unparsable text raises an error into
                                            ' LogError.
                                            If IIf(IsDBNull(dtDetails.Rows(i).Item(strLocalElementName)), "", dtDetails.Rows(i).Item(strLocalElementName)) <> "" Then
                                                textWriter.WriteString(CDate(CStr(dtDetails.Rows(i).Item(strLocalElementName))).ToString("yyyy-MM-dd"))
                                            End If
                                        Case "xbrli:booleanItemType"
                                            Dim strAudited As String
                                            ' Case-insensitive and trimmed: "yes", " y " and "1"
                                            ' give "true". Anything else, empty included, gives
                                            ' "false".
                                            Select Case UCase(CStr(IIf(IsDBNull(dtDetails.Rows(i).Item(strLocalElementName)), "", dtDetails.Rows(i).Item(strLocalElementName))).Trim)
                                                Case "TRUE", "1", "YES", "Y"
                                                    strAudited = "true"
                                                Case Else
                                                    strAudited = "false"
                                            End Select
                                            textWriter.WriteString(strAudited)
                                        Case "nonnum:textBlockItemType"
                                            ' Text starting with "{\" is loaded as RTF and
                                            ' anything else as plain text, so the RTF property
                                            ' below always holds formatted content.
                                            If IIf(IsDBNull(dtDetails.Rows(i).Item(strLocalElementName)), "", dtDetails.Rows(i).Item(strLocalElementName)).ToString.StartsWith("{\") Then
                                                rDisclosure.Rtf = IIf(IsDBNull(dtDetails.Rows(i).Item(strLocalElementName)), "", dtDetails.Rows(i).Item(strLocalElementName))
                                            Else
                                                rDisclosure.Text = IIf(IsDBNull(dtDetails.Rows(i).Item(strLocalElementName)), "", dtDetails.Rows(i).Item(strLocalElementName))
                                            End If
                                            ' A blank disclosure still produces an element, but
                                            ' with no content.
                                            If rDisclosure.Text.Trim <> "" Then
                                                ' The first converter is tried first. If it returns
                                                ' nothing, the RTF is turned into an .htm file under
                                                ' the Temp folder and loaded in a hidden WebBrowser,
                                                ' and its DocumentText becomes the fact value.
                                                If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                                    Dim web As New System.Windows.Forms.WebBrowser
                                                    Dim obj As RTFtoHTML
                                                    obj = New RTFtoHTML()
                                                    obj.rtf = rDisclosure.Rtf
                                                    File.WriteAllText(Application.StartupPath & "\" & "Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm", obj.html)
                                                    web.Visible = False
                                                    web.Navigate(Application.StartupPath & "\" & "Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm")
                                                    ' DoEvents pumps messages until navigation
                                                    ' completes. Without it the browser never reaches
                                                    ' Complete on this thread.
                                                    While web.ReadyState <> WebBrowserReadyState.Complete
                                                        Application.DoEvents()
                                                    End While
                                                    textWriter.WriteString(web.DocumentText)
                                                    ' lnDisclosure gives each fallback conversion its
                                                    ' own temp file name.
                                                    lnDisclosure = lnDisclosure + 1
                                                    web.Stop()
                                                    web.Dispose()
                                                Else
                                                    Dim strHtml As String
                                                    strHtml = ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim
                                                    ' The first converter's output is passed through
                                                    ' CleanHtml before it is written.
                                                    textWriter.WriteString(CleanHtml(strHtml))
                                                End If
                                            End If
                                        Case Else
                                            ' Any other type is written as trimmed text after
                                            ' ReplaceSpecialCharacter.
                                            textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dtDetails.Rows(i).Item(strLocalElementName)), "", dtDetails.Rows(i).Item(strLocalElementName))).Trim))

                                    End Select

                                    ' The flag is cleared right after closing, so the error
                                    ' handler never closes an element twice.
                                    textWriter.WriteEndElement()
                                    blnStartElementWrited = False
                                    ' The recorded element, tag and context feed the duplicate
                                    ' check above and the previous-year checks for trade
                                    ' receivables.
                                    drNewContextRow = dtElementTaging.NewRow
                                    drNewContextRow.Item("ElementName") = strColumnNameWithoutBracket
                                    drNewContextRow.Item("TAGName") = "TAG" & lnTAG.ToString
                                    drNewContextRow.Item("ContextRefence") = strContextReference
                                    drNewContextRow.Item("TableName") = strTableName
                                    drNewContextRow.Item("CompanyID") = intCompanyID
                                    dtElementTaging.Rows.Add(drNewContextRow)
                            End Select

                        End If
                    End If
' Label reached by skipped columns, so the loop moves on to the next column.
NextColumn:
                Next
            End If
' Label reached by rejected rows; the loop moves on to the next record.
NextRecord:
        Next
ExitProcedure:
        ' Leaves before the handler on the normal path.
        Exit Sub
' Shows the error, closes a half-written element so the document nesting stays intact, then
' reports the last column name reached and the table. Resume ExitProcedure ends the method.
LogError:
        MsgBox(Err.Description)
        If blnStartElementWrited Then
            textWriter.WriteEndElement()
        End If
        MsgBox("There is some problem in writing the ElementName = " & strColumnNameWithoutBracket & " Of Table " & strTableName & vbCrLf & _
                    "Error : " & Err.Description, MsgBoxStyle.Information)
        Resume ExitProcedure
    End Sub
End Class
