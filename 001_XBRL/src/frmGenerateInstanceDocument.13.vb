' Writes XBRL fact elements for one share-capital table and one year detail, summing up to ten
' per-class columns into a single total for the equity, preference or combined share-capital
' member. Rows come from the named SQL table, and each row's element name has its opening,
' closing, brought-forward or carried-to-balance-sheet suffix removed before it is looked up in
' dtTaxonomy and dtMandatory. A chain of rules then decides whether the row carries data, partly
' from the row's own sum and partly from sums over every year detail of the filing year. Each fact
' that qualifies gets a context from CreateContextReferenceCYPY or CreateContextReferenceNew, is
' written with its decimals, unit and value, and is recorded in dtElementTaging so the same
' element and context are not written twice. The connection cnTpXBRL, the lnTAG counter and
' dtElementTaging are shared with other code of the form.
Imports System.IO
Imports System.Xml
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports System.Xml.Schema
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strSummationMember chooses the columns summed for each row: EquitySharesMember adds
    ''' EquityShares1Member to EquityShares10Member, PreferenceSharesMember adds the ten
    ''' PreferenceShares columns, and ShareCapitalMember adds all twenty. Any other value leaves
    ''' every sum at zero. strYearDetail both filters the rows and supplies the year through its
    ''' last four characters. strDecimals is written as the decimals attribute of monetary and
    ''' shares facts. lnTAG is ByRef, so the caller's counter advances and TAG ids keep rising
    ''' across calls.
    ''' </summary>
    Private Sub WriteShareCapitaldetailsSummationMember(ByVal strTableName As String, ByRef textWriter As XmlTextWriter, ByRef lnTAG As Long, ByVal strDecimals As String, ByVal strStartElement As String, ByVal strYearDetail As String, ByVal strSummationMember As String, Optional ByVal intRowRef As Integer = 0)
        ' A runtime error anywhere below jumps to ErrHandler, including a failed query, a taxonomy
        ' lookup that returns no row, or a year that cannot be converted to a number.
        On Error GoTo ErrHandler

        Dim dstTemp As New DataSet
        Dim dtTable As New DataTable

        Dim dstTemp1 As New DataSet
        Dim dtTable1 As New DataTable

        Dim strStartobj As String
        Dim objContext As String
        Dim objDimensionName As String
        Dim objDimensionMember As String
        Dim strStartobjectElement As String
        Dim strObjectName As String
        Dim strObj As String = ""
        Dim strText As String = ""
        ' Filled only for the PeriodBeforeWhichSharesAreToBeAllotted row of the FY12 table, and
        ' read later when that row's date fact is written.
        Dim strAllotmentDate As String = ""

        Dim blnstarted As Boolean = False
        ' Set True right after WriteStartElement and back to False right after WriteEndElement, so
        ' it is True only while a fact element is open on the writer.
        Dim blnElementStarted As Boolean
        ' Reset for every row. Whatever value it holds once all the rules below have run decides
        ' whether the row becomes a fact.
        Dim blnElementHasData As Boolean
        Dim dtrowTag As DataRow
        Dim ITCnt As Integer
        Dim ITCnt3 As Integer
        Dim EquityCnt As Short
        Dim ITCnt2 As Integer

        ' dblValue is the current row's sum over the selected member columns. dblValue2 (mandatory
        ' elements) and dblValue1 (other elements) are sums over every year detail of the filing
        ' year, used only for the issue and buy-back elements.
        Dim dblValue As Double
        Dim dblValue1 As Double
        Dim dblValue2 As Double

        ' The shared connection is reopened only when it is Closed or Broken. An open connection
        ' is reused as it is.
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If

        ' The table name is placed in brackets with any "]" doubled, company and report type are
        ' concatenated as numbers, and FY and YearDetail go in as parameters. Ordering by ID fixes
        ' the order in which facts are written.
        StrSql = "Select * From [" & strTableName.Replace("]", "]]") & "] Where CompanyID =" & intCompanyID.ToString & " And FY =@FY And ReportType = " & intNatureOfReport.ToString & " And YearDetail =@YearDetail Order by ID"
        Dim daTemp As New SqlClient.SqlDataAdapter(StrSql, cnTpXBRL)
        ' If() turns a Nothing year into an empty string, so the parameter always carries a value.
        daTemp.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        daTemp.SelectCommand.Parameters.AddWithValue("@YearDetail", If(strYearDetail, ""))
        daTemp.Fill(dstTemp, "strTableName")
        dtTable = dstTemp.Tables("strTableName")
        ' This query is the same as the first but without the YearDetail filter. It returns every
        ' year detail of the filing year, including the current one, and is used only to decide
        ' whether issue and buy-back elements have data.
        Dim strPrevFyShareCapital As String = "Select * From [" & strTableName.Replace("]", "]]") & "] Where CompanyID =" & intCompanyID.ToString & " And FY =@FY And ReportType = " & intNatureOfReport.ToString & " Order by ID"
        Dim daPrevFy As New SqlClient.SqlDataAdapter(strPrevFyShareCapital, cnTpXBRL)
        daPrevFy.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        daPrevFy.Fill(dstTemp1, "strTableName")
        dtTable1 = dstTemp1.Tables("strTableName")

        strStartobj = "ClassesOfShareCapitalAxis"
        ' Takes the prefix of the share-class axis from the taxonomy. If dtTaxonomy has no such
        ' element, (0) throws and the routine ends in the error handler before any row is read.
        objContext = CStr(dtTaxonomy.Select("ElementName='ClassesOfShareCapitalAxis'")(0).Item("Prefix"))
        strText = ""
        strObj = strSummationMember

        blnstarted = True
        ' Each row of the year-detail table is one candidate fact. A row that fails a check is
        ' skipped with Continue For and leaves nothing on the writer.
        For ITCnt = 0 To dtTable.Rows.Count - 1
            ' For the equity or preference member, the routine returns without writing anything
            ' when the first class column of the "TypeOfShare *" row is empty. The test does not
            ' depend on ITCnt, so it either ends the routine at the first row or never. With no
            ' TypeOfShare row the routine goes on, and ShareCapitalMember is never stopped here.
            If strSummationMember = "PreferenceSharesMember" Then
                If dtTable.Select("ElementName='TypeOfShare *'").Length > 0 Then
                    If dtTable.Select("ElementName='TypeOfShare *'")(0).Item("PreferenceShares1Member") = "" Then
                        Exit Sub
                    End If
                End If
            ElseIf strSummationMember = "EquitySharesMember" Then
                If dtTable.Select("ElementName='TypeOfShare *'").Length > 0 Then
                    If dtTable.Select("ElementName='TypeOfShare *'")(0).Item("EquityShares1Member") = "" Then
                        Exit Sub
                    End If
                End If
            End If
            blnElementHasData = False
            strText = ""
            ' Stored names carry a trailing asterisk on some rows. For example, "TypeOfShare *"
            ' becomes "TypeOfShare" after the Replace and Trim.
            strStartobjectElement = CStr(dtTable.Rows(ITCnt).Item("ElementName"))
            strStartobjectElement = strStartobjectElement.Replace("*", "").Trim

            ' When the previous year is being written, closing-balance rows produce no fact.
            If strStartobjectElement.EndsWith("-Closing") And (strYearDetail = strPreviousYear) Then
                Continue For
            End If
            ' The suffix lengths are exact: "-Opening" and "-Closing" are 8 characters, "-Brought
            ' Forward" is 16 and "-Carried to Balance Sheet" is 25. For example,
            ' "ShareCapital-Opening" gives the taxonomy name "ShareCapital". strStartobjectElement
            ' keeps the suffix so later steps can still choose the period.
            If strStartobjectElement.EndsWith("-Opening") Then
                strText = strStartobjectElement.Substring(0, strStartobjectElement.Length - 8)
            ElseIf strStartobjectElement.EndsWith("-Closing") Then
                strText = strStartobjectElement.Substring(0, strStartobjectElement.Length - 8)
            ElseIf strStartobjectElement.EndsWith("-Brought Forward") Then
                strText = strStartobjectElement.Substring(0, strStartobjectElement.Length - 16)
            ElseIf strStartobjectElement.EndsWith("-Carried to Balance Sheet") Then
                strText = strStartobjectElement.Substring(0, strStartobjectElement.Length - 25)
            Else
                strText = strStartobjectElement
            End If


            ' In a first-year filing, opening rows of the current year are skipped.
            If strStartobjectElement.EndsWith("-Opening") And strYearDetail = strFY And chkFirstYearOfFiling.Checked = True Then
                Continue For
            End If

            ' Elements missing from dtTaxonomy are skipped silently, and so are abstract ones.
            ' objDimensionName becomes the namespace prefix of the written element.
            If dtTaxonomy.Select("ElementName ='" & strText & "'").Length <> 0 Then
                objDimensionName = dtTaxonomy.Select("ElementName='" & strText & "'")(0).Item("Prefix")
                If Not dtTaxonomy.Select("ElementName='" & strText & "'")(0).Item("Abstract") = "true" Then
                    ' For a mandatory element, blnElementHasData starts True. For the numeric
                    ' types below it then follows the sum, so a zero or negative total turns it
                    ' off. Mandatory non-numeric elements keep True at this point.
                    If dtMandatory.Select("ElementName='" & strText & "'").Length > 0 Then
                        blnElementHasData = True
                        dblValue = 0
                        ' Only these six numeric types are tested against their sums. Text and
                        ' date elements get no value check in this branch.
                        Select Case dtTaxonomy.Select("ElementName='" & strText & "'")(0).Item("DataType")
                            Case "xbrli:monetaryItemType", "num:perShareItemType", "xbrli:sharesItemType", "num:percentItemType", "xbrli:decimalItemType", "xbrli:pureItemType"
                                Select Case strSummationMember
                                    Case "EquitySharesMember"
                                        For EquityCnt = 1 To 10
                                            ' Val of a DBNull column is replaced by 0, and Val
                                            ' reads a leading number from the stored text. For
                                            ' example, the texts "100" and "250" in columns 1 and
                                            ' 2 give 350.
                                            dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                        Next
                                    Case "PreferenceSharesMember"
                                        For EquityCnt = 1 To 10
                                            dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")))
                                        Next
                                    Case "ShareCapitalMember"
                                        For EquityCnt = 1 To 10
                                            dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                        Next
                                        For EquityCnt = 1 To 10
                                            dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")))
                                        Next
                                End Select
                                If dblValue > 0 Then
                                    blnElementHasData = True
                                Else
                                    blnElementHasData = False
                                End If

                                ' For issue, buy-back and conversion elements, the sum over all
                                ' year details replaces the row's own result. A mandatory element
                                ' of this group is therefore written when either year has a
                                ' positive amount.
                                Select Case strText
                                    Case "DecreaseInAmountOfSharesBoughtBack", "NumberOfSharesBoughtBack", "NumberOfSharesIssuedInPublicOffering", "NumberOfSharesIssuedAsBonusShares", "NumberOfSharesIssuedAsRights", "NumberOfSharesIssuedInPrivatePlacement", "NumberOfSharesIssuedAsPreferentialAllotment", "NumberOfSharesAllottedForContractsWithoutPaymentReceivedInCash", "NumberOfSharesIssuedUnderSchemeOfAmalgamation", "NumberOfOtherIssuesOfShares", "NumberOfSharesArisingOutOfConversionOfSecurities", "AmountOfIssueArisingOutOfConversionOfSecuritiesDuringPeriod", "AmountOfOtherIssuesDuringPeriod", "AmountOfIssueUnderSchemeOfAmalgamationDuringPeriod", "AmountOfIssueAllottedForContractsWithoutPaymentReceivedInCashDuringPeriod", "AmountOfPreferentialAllotmentIssueDuringPeriod", "AmountOfPublicIssueDuringPeriod", "AmountOfRightsIssueDuringPeriod", "AmountOfPrivatePlacementIssueDuringPeriod", "AmountOfBonusIssueDuringPeriod"
                                        Select Case strSummationMember
                                            Case "EquitySharesMember"
                                                dblValue2 = 0
                                                For EquityCnt = 1 To 10
                                                    ' The inner loop runs over every row of dtTable1
                                                    ' with this element name, whichever year detail it
                                                    ' has. For example, a previous-year row summing 0
                                                    ' and a current-year row summing 500 give dblValue2
                                                    ' = 500, so the previous year also gets its fact,
                                                    ' written with 0.
                                                    For ITCnt3 = 0 To dtTable1.Select("ElementName='" & strText & "'").Length - 1
                                                        dblValue2 = dblValue2 + Val(IIf(IsDBNull(dtTable1.Select("ElementName='" & strText & "'")(ITCnt3).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable1.Select("ElementName='" & strText & "'")(ITCnt3).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                Next
                                            Case "PreferenceSharesMember"
                                                dblValue2 = 0
                                                For EquityCnt = 1 To 10
                                                    For ITCnt3 = 0 To dtTable1.Select("ElementName='" & strText & "'").Length - 1
                                                        dblValue2 = dblValue2 + Val(IIf(IsDBNull(dtTable1.Select("ElementName='" & strText & "'")(ITCnt3).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable1.Select("ElementName='" & strText & "'")(ITCnt3).Item("PreferenceShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                Next
                                            Case "ShareCapitalMember"
                                                dblValue2 = 0
                                                For EquityCnt = 1 To 10
                                                    For ITCnt3 = 0 To dtTable1.Select("ElementName='" & strText & "'").Length - 1
                                                        dblValue2 = dblValue2 + Val(IIf(IsDBNull(dtTable1.Select("ElementName='" & strText & "'")(ITCnt3).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable1.Select("ElementName='" & strText & "'")(ITCnt3).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                Next
                                                For EquityCnt = 1 To 10
                                                    For ITCnt3 = 0 To dtTable1.Select("ElementName='" & strText & "'").Length - 1
                                                        dblValue2 = dblValue2 + Val(IIf(IsDBNull(dtTable1.Select("ElementName='" & strText & "'")(ITCnt3).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable1.Select("ElementName='" & strText & "'")(ITCnt3).Item("PreferenceShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                Next
                                        End Select
                                        If dblValue2 > 0 Then
                                            blnElementHasData = True
                                        Else
                                            blnElementHasData = False
                                        End If
                                End Select
                        End Select
                    Else
                        ' For a non-mandatory element, blnElementHasData starts False and the
                        ' checks below can only switch it on. A zero row stays unwritten unless a
                        ' later rule forces it.
                        dblValue = 0
                        Select Case dtTaxonomy.Select("ElementName='" & strText & "'")(0).Item("DataType")
                            Case "xbrli:monetaryItemType", "num:perShareItemType", "xbrli:sharesItemType", "num:percentItemType", "xbrli:decimalItemType", "xbrli:pureItemType"
                                Select Case strSummationMember
                                    Case "EquitySharesMember"
                                        For EquityCnt = 1 To 10
                                            dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                        Next
                                    Case "PreferenceSharesMember"
                                        For EquityCnt = 1 To 10
                                            dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")))
                                        Next
                                    Case "ShareCapitalMember"
                                        For EquityCnt = 1 To 10
                                            dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                        Next
                                        For EquityCnt = 1 To 10
                                            dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")))
                                        Next
                                End Select
                                ' Unlike the mandatory branch, a non-positive sum does not clear
                                ' the flag here.
                                If dblValue > 0 Then
                                    blnElementHasData = True
                                End If

                                Select Case strText
                                    ' This is the same issue and buy-back list as in the mandatory
                                    ' branch. Here a positive sum over all year details can only
                                    ' add the fact, never remove it.
                                    Case "DecreaseInAmountOfSharesBoughtBack", "NumberOfSharesBoughtBack", "NumberOfSharesIssuedInPublicOffering", "NumberOfSharesIssuedAsBonusShares", "NumberOfSharesIssuedAsRights", "NumberOfSharesIssuedInPrivatePlacement", "NumberOfSharesIssuedAsPreferentialAllotment", "NumberOfSharesAllottedForContractsWithoutPaymentReceivedInCash", "NumberOfSharesIssuedUnderSchemeOfAmalgamation", "NumberOfOtherIssuesOfShares", "NumberOfSharesArisingOutOfConversionOfSecurities", "AmountOfIssueArisingOutOfConversionOfSecuritiesDuringPeriod", "AmountOfOtherIssuesDuringPeriod", "AmountOfIssueUnderSchemeOfAmalgamationDuringPeriod", "AmountOfIssueAllottedForContractsWithoutPaymentReceivedInCashDuringPeriod", "AmountOfPreferentialAllotmentIssueDuringPeriod", "AmountOfPublicIssueDuringPeriod", "AmountOfRightsIssueDuringPeriod", "AmountOfPrivatePlacementIssueDuringPeriod", "AmountOfBonusIssueDuringPeriod"
                                        Select Case strSummationMember
                                            Case "EquitySharesMember"
                                                dblValue1 = 0
                                                For EquityCnt = 1 To 10
                                                    For ITCnt2 = 0 To dtTable1.Select("ElementName='" & strText & "'").Length - 1
                                                        dblValue1 = dblValue1 + Val(IIf(IsDBNull(dtTable1.Select("ElementName='" & strText & "'")(ITCnt2).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable1.Select("ElementName='" & strText & "'")(ITCnt2).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                Next
                                            Case "PreferenceSharesMember"
                                                dblValue1 = 0
                                                For EquityCnt = 1 To 10
                                                    For ITCnt2 = 0 To dtTable1.Select("ElementName='" & strText & "'").Length - 1
                                                        dblValue1 = dblValue1 + Val(IIf(IsDBNull(dtTable1.Select("ElementName='" & strText & "'")(ITCnt2).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable1.Select("ElementName='" & strText & "'")(ITCnt2).Item("PreferenceShares" & EquityCnt.ToString & "Member")))
                                                    Next

                                                Next
                                            Case "ShareCapitalMember"
                                                dblValue1 = 0
                                                For EquityCnt = 1 To 10
                                                    For ITCnt2 = 0 To dtTable1.Select("ElementName='" & strText & "'").Length - 1
                                                        dblValue1 = dblValue1 + Val(IIf(IsDBNull(dtTable1.Select("ElementName='" & strText & "'")(ITCnt2).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable1.Select("ElementName='" & strText & "'")(ITCnt2).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                Next
                                                For EquityCnt = 1 To 10
                                                    For ITCnt2 = 0 To dtTable1.Select("ElementName='" & strText & "'").Length - 1
                                                        dblValue1 = dblValue1 + Val(IIf(IsDBNull(dtTable1.Select("ElementName='" & strText & "'")(ITCnt2).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable1.Select("ElementName='" & strText & "'")(ITCnt2).Item("PreferenceShares" & EquityCnt.ToString & "Member")))

                                                    Next
                                                Next
                                        End Select
                                        ' dblValue1 is only tested. The value written later is
                                        ' still the current row's own sum.
                                        If dblValue1 > 0 Then
                                            blnElementHasData = True
                                        End If
                                End Select
                        End Select
                    End If

                    ' These name rules come after the value tests and override them.
                    ' ParValuePerShare is never written by this routine, and each listed element
                    ' is written even when its sum is zero or it is not mandatory.
                    Select Case strText
                        Case "ParValuePerShare"
                            blnElementHasData = False
                        Case "NumberOfSharesSubscribedButNotFullyPaid", "ValueOfSharesSubscribedButNotFullyPaid", "NumberOfSharesOutstanding", "IncreaseDecreaseInNumberOfSharesOutstanding", "IncreaseDecreaseInShareCapital", "SharesInCompanyHeldByHoldingCompanyOrUltimateHoldingCompanyOrByItsSubsidiariesOrAssociates"
                            blnElementHasData = True
                        Case "ShareCapital"
                            blnElementHasData = True
                        Case "TypeOfShare", "NumberOfSharesAuthorised", "ValueOfSharesAuthorised", "NumberOfSharesIssued", "ValueOfSharesIssued", "NumberOfSharesSubscribedAndFullyPaid", "ValueOfSharesSubscribedAndFullyPaid", "NumberOfSharesSubscribedButNotFullyPaid", "NumberOfSharesSubscribed", "ValueOfSharesSubscribed", "NumberOfSharesPaidUp", "ValueOfSharesCalled", "ValueOfSharesPaidUp", "AmountPerShareCalled", "IncreaseDecreaseInNumberOfSharesOutstanding", "ShareCapital", "IncreaseDecreaseInShareCapital"
                            blnElementHasData = True
                    End Select

                    ' Extra rules that apply only when the table is
                    ' DetailsOfClassesOfShareCapitalFY12. For other tables, these elements depend
                    ' only on the earlier checks.
                    If strTableName = "DetailsOfClassesOfShareCapitalFY12" Then
                        Select Case strText
                            Case "ApplicationMoneyReceivedForAllotmentOfSecuritiesAndDueForRefundAndInterestAccruedThereon"
                                blnElementHasData = True
                            Case "AmountOfOtherIssuesDuringPeriod", "AggregateAmountOfIncreaseInShareCapitalDuringPeriod", "NumberOfOtherIssuesOfShares", "NumberOfSharesProposedToBeIssued", "DescriptionOfTermsOfSharesReservedForIssueUnderOptionsAndContractsOrCommitmentsForSaleOfSharesOrDisinvestment", "TermsOfSecuritiesConvertibleIntoEquityPreferenceSharesIssuedAlongWithEarliestDateOfConversionInDescendingOrderStartingFromFarthestSuchDateTextBlock", "TermsAndConditionsOfSharesPendingAllotment", "DescriptionOfWhetherCompanyHaveSufficientAuthorisedCapitalToCoverProposedShareCapitalAmountResultingFromAllotment", "OverDuePeriodForWhichApplicationMoneyIsPendingPriorToAllotmentOfShares", "ReasonForOverDuePeriodForWhichApplicationMoneyIsPendingPriorToAllotmentOfShares", "DetailsOfPreferenceShareCapitalDueForRedemptionUnderSection80AButNotYetRedeemed"
                                blnElementHasData = True
                            Case "OtherDecreaseInAmountOfShares", "DecreaseInShareCapitalDuringPeriod", "OtherDecreaseInNumberOfShares", "DecreaseInNumberOfSharesDuringPeriod", "IncreaseDecreaseInNumberOfSharesOutstanding"
                                blnElementHasData = True
                            ' Redemption facts are forced for the preference member. For the
                            ' combined member they are forced only when the TypeOfShare row names
                            ' a first preference class. The equity member relies on the value
                            ' checks alone.
                            Case "DecreaseInAmountOfSharesRedeemed", "NumberOfSharesRedeemed"
                                If strSummationMember = "PreferenceSharesMember" Then
                                    blnElementHasData = True
                                ElseIf strSummationMember = "ShareCapitalMember" Then
                                    If dtTable.Select("ElementName='TypeOfShare *'").Length > 0 Then
                                        If dtTable.Select("ElementName='TypeOfShare *'")(0).Item("PreferenceShares1Member") <> "" Then
                                            blnElementHasData = True
                                        End If
                                    End If
                                End If
                            ' The allotment date comes from the first equity class, or from the
                            ' first preference class when the equity one is empty, whatever the
                            ' summation member is. When both are empty, the flag is left as the
                            ' earlier checks set it.
                            Case "PeriodBeforeWhichSharesAreToBeAllotted"
                                strAllotmentDate = ""
                                If IIf(IsDBNull(dtTable.Rows(ITCnt).Item("EquityShares1Member")), "", dtTable.Rows(ITCnt).Item("EquityShares1Member")) <> "" Then
                                    blnElementHasData = True
                                    strAllotmentDate = IIf(IsDBNull(dtTable.Rows(ITCnt).Item("EquityShares1Member")), "", dtTable.Rows(ITCnt).Item("EquityShares1Member"))
                                ElseIf IIf(IsDBNull(dtTable.Rows(ITCnt).Item("PreferenceShares1Member")), "", dtTable.Rows(ITCnt).Item("PreferenceShares1Member")) <> "" Then
                                    blnElementHasData = True
                                    strAllotmentDate = IIf(IsDBNull(dtTable.Rows(ITCnt).Item("PreferenceShares1Member")), "", dtTable.Rows(ITCnt).Item("PreferenceShares1Member"))
                                End If
                            Case "RightsPreferencesAndRestrictionsAttachingToClassOfShareCapital"
                                ' Forces the rights element for each of the three known members.
                                ' Any other member value keeps the earlier result.
                                If strSummationMember = "EquitySharesMember" Or strSummationMember = "PreferenceSharesMember" Or strSummationMember = "ShareCapitalMember" Then
                                    blnElementHasData = True
                                End If
                        End Select
                    End If

                    'to avoid writing of elements where breakup of account is not available
                    If strText = "TypeOfShare" Or strStartobjectElement = "AmountPerShareCalled" Then
                        ' The TypeOfShare check uses the stripped name, while AmountPerShareCalled
                        ' is compared with the full stored name. Both are left out even when the
                        ' rules above marked them as having data.
                        Continue For
                    Else
                        If blnElementHasData Then
                            strObjectName = ""
                            ' Duration facts use the year taken from the last four characters of
                            ' strYearDetail. ShareCapitalMember gets the plain context, for
                            ' example "D2023". The other members get a context built along the
                            ' ClassesOfShareCapitalAxis through CreateContextReferenceNew, with
                            ' objDimensionMember appended to the id.
                            If dtTaxonomy.Select("ElementName='" & strText & "'")(0).Item("PeriodType") = "duration" Then
                                If strSummationMember = ("ShareCapitalMember") Then
                                    CreateContextReferenceCYPY("D", Strings.Right(strYearDetail, 4), textWriter)
                                    strObjectName = "D" & Strings.Right(strYearDetail, 4)
                                Else
                                    CreateContextReferenceNew("D", Strings.Right(strYearDetail, 4), strTableName, objDimensionMember, textWriter, strSummationMember, objContext, strStartobj, strSummationMember, "", "", "", "", "", "", False, "")
                                    strObjectName = "D" & Strings.Right(strYearDetail, 4) & "-" & objDimensionMember
                                End If
                            ElseIf dtTaxonomy.Select("ElementName='" & strText & "'")(0).Item("PeriodType") = "instant" Then
                                ' Opening and brought-forward balances are instants at the end of
                                ' the prior year. A YearDetail ending in "2023" gives "2023" - 1,
                                ' which late binding makes 2022, so the context is "I2022". If the
                                ' last four characters are not numeric, the conversion fails and
                                ' the error handler runs.
                                If strStartobjectElement.EndsWith("-Opening") Or strStartobjectElement.EndsWith("-Brought Forward") Then
                                    If strSummationMember = ("ShareCapitalMember") Then
                                        CreateContextReferenceCYPY("I", Val(Strings.Right(strYearDetail, 4) - 1).ToString, textWriter)
                                        strObjectName = "I" & Val(Strings.Right(strYearDetail, 4) - 1).ToString
                                    Else
                                        CreateContextReferenceNew("I", Val(Strings.Right(strYearDetail, 4) - 1).ToString, strTableName, objDimensionMember, textWriter, strSummationMember, objContext, strStartobj, strSummationMember, "", "", "", "", "", "", False, "")
                                        strObjectName = "I" & Val(Strings.Right(strYearDetail, 4) - 1).ToString & "-" & objDimensionMember
                                    End If
                                Else
                                    ' Closing balances, carried-forward rows and unsuffixed
                                    ' instant elements use the current year, for example "I2023".
                                    If strSummationMember = ("ShareCapitalMember") Then
                                        CreateContextReferenceCYPY("I", Strings.Right(strYearDetail, 4), textWriter)
                                        strObjectName = "I" & Strings.Right(strYearDetail, 4)
                                    Else
                                        CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4), strTableName, objDimensionMember, textWriter, strSummationMember, objContext, strStartobj, strSummationMember, "", "", "", "", "", "", False, "")
                                        strObjectName = "I" & Strings.Right(strYearDetail, 4) & "-" & objDimensionMember
                                    End If
                                End If
                            End If

                            ' A fact is written only when no earlier fact with this element name
                            ' and context id has been recorded in dtElementTaging. This also
                            ' covers facts recorded by earlier calls that share the table, so
                            ' repeated or overlapping calls do not duplicate a fact.
                            Select Case dtElementTaging.Select("ElementName ='" & strText & "' And ContextRefence ='" & strObjectName & "'").Length > 0
                                Case False
                                    ' The counter is advanced before the id is written, so ids
                                    ' start one above the caller's value. For example, lnTAG = 41
                                    ' on entry gives "TAG42".
                                    lnTAG = lnTAG + 1
                                    textWriter.WriteStartElement(objDimensionName & ":" & strText)
                                    blnElementStarted = True
                                    textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                                    ' Monetary and shares facts take the caller's strDecimals.
                                    ' Percent facts get 4, decimal and pure facts get 2, and
                                    ' per-share facts get INF. Other types get no decimals
                                    ' attribute.
                                    Select Case dtTaxonomy.Select("ElementName='" & strText & "'")(0).Item("DataType")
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

                                    ' strObjectName stays empty only when the taxonomy period type
                                    ' is neither duration nor instant. Such a fact is written
                                    ' without a contextRef.
                                    If strObjectName = "" Then
                                    Else
                                        textWriter.WriteAttributeString("contextRef", strObjectName)
                                    End If

                                    ' The value is summed again from the current row only. The
                                    ' sums over all year details above only decided whether the
                                    ' fact appears.
                                    dblValue = 0
                                    Select Case dtTaxonomy.Select("ElementName='" & strText & "'")(0).Item("DataType")
                                        Case "xbrli:monetaryItemType"
                                            textWriter.WriteAttributeString("unitRef", "INR")
                                            Select Case strSummationMember
                                                Case "EquitySharesMember"
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                Case "PreferenceSharesMember"
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                Case "ShareCapitalMember"
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                            End Select
                                            ' Monetary sums are scaled by the company's rounding
                                            ' level through ConvertToActualAmount before writing.
                                            textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, dblValue))
                                        Case "xbrli:decimalItemType"
                                            textWriter.WriteAttributeString("unitRef", "INR")
                                            Select Case strSummationMember
                                                Case "EquitySharesMember"
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                Case "PreferenceSharesMember"
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                Case "ShareCapitalMember"
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                            End Select
                                            ' Decimal items are written in INR with the raw sum
                                            ' and no rounding conversion.
                                            textWriter.WriteString(dblValue)
                                        Case "num:perShareItemType"
                                            ' Per-share amounts use the INRPerShare unit and the
                                            ' raw sum.
                                            textWriter.WriteAttributeString("unitRef", "INRPerShare")

                                            Select Case strSummationMember
                                                Case "EquitySharesMember"
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                Case "PreferenceSharesMember"
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                Case "ShareCapitalMember"
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                            End Select
                                            textWriter.WriteString(dblValue)
                                        Case "num:percentItemType"
                                            textWriter.WriteAttributeString("unitRef", "Pure")
                                            Select Case strSummationMember
                                                Case "EquitySharesMember"
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                Case "PreferenceSharesMember"
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                Case "ShareCapitalMember"
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                            End Select
                                            ' Stored percentages are written as fractions. For
                                            ' example, 12.5 is written as 0.125.
                                            textWriter.WriteString((dblValue * 0.01))
                                        Case "xbrli:pureItemType"
                                            textWriter.WriteAttributeString("unitRef", "Pure")
                                            Select Case strSummationMember
                                                Case "EquitySharesMember"
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                Case "PreferenceSharesMember"
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                Case "ShareCapitalMember"
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                            End Select
                                            ' Pure items are scaled by 0.01 in the same way as
                                            ' percentages.
                                            textWriter.WriteString((dblValue * 0.01))
                                        Case "xbrli:sharesItemType"
                                            ' Share counts use the Shares unit and the caller's
                                            ' decimals.
                                            textWriter.WriteAttributeString("unitRef", "Shares")
                                            Select Case strSummationMember
                                                Case "EquitySharesMember"
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                Case "PreferenceSharesMember"
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                Case "ShareCapitalMember"
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("EquityShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                                    For EquityCnt = 1 To 10
                                                        dblValue = dblValue + Val(IIf(IsDBNull(dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")), 0, dtTable.Rows(ITCnt).Item("PreferenceShares" & EquityCnt.ToString & "Member")))
                                                    Next
                                            End Select
                                            textWriter.WriteString(dblValue)
                                        ' Date facts carry no unitRef. Only the allotment date
                                        ' gets a value, parsed by CDate and written as yyyy-MM-dd,
                                        ' for example "2023-03-31". Every other date element, or
                                        ' an empty allotment date, is written as an empty element.
                                        ' Text that CDate cannot parse raises an error, and the
                                        ' handler closes the open element.
                                        Case "xbrli:dateItemType"
                                            If strText = "PeriodBeforeWhichSharesAreToBeAllotted" Then
                                                If strAllotmentDate <> "" Then
                                                    textWriter.WriteString(CDate(strAllotmentDate).ToString("yyyy-MM-dd"))
                                                End If

                                            End If

                                        ' Any type not handled above gets no unit. Its element is
                                        ' written empty unless it is TypeOfShare, which takes a
                                        ' label chosen by the summation member.
                                        Case Else
                                            If strText = "TypeOfShare" Then
                                                Select Case strSummationMember
                                                    Case "EquitySharesMember"
                                                        textWriter.WriteString("Equity")
                                                    Case "PreferenceSharesMember"
                                                        textWriter.WriteString("Preference")
                                                    Case "ShareCapitalMember"
                                                        textWriter.WriteString("EquityAndPreference")
                                                    Case Else
                                                        textWriter.WriteString("")
                                                End Select
                                            Else
                                                textWriter.WriteString("")
                                            End If
                                    End Select
                                    ' The element is closed before its record is added, so a
                                    ' failure while writing the value leaves blnElementStarted
                                    ' True for the error handler.
                                    textWriter.WriteEndElement()
                                    blnElementStarted = False
                                    'Here We Add rows In dtElementTaging
                                    dtrowTag = dtElementTaging.NewRow
                                    ' The record links the TAG id to the element, its context and
                                    ' the source table. The lookup before each write depends on
                                    ' ElementName and ContextRefence being filled exactly as
                                    ' written here.
                                    dtrowTag.Item("ElementName") = strText
                                    dtrowTag.Item("TAGName") = "TAG" & lnTAG.ToString
                                    dtrowTag.Item("ContextRefence") = strObjectName
                                    dtrowTag.Item("TableName") = strTableName

                                    dtrowTag.Item("CompanyID") = intCompanyID
                                    dtElementTaging.Rows.Add(dtrowTag)
                            End Select
                        End If
                    End If
                End If
            End If
        Next
        ' blnstarted is True for the whole loop. An error raised inside it closes only a fact
        ' element this routine has opened.
        blnstarted = False
' The normal end of the loop and the error handler's Resume both leave the routine through this
' label.
LineExitFunction:
        Exit Sub

ErrHandler:
        ' On error, one WriteEndElement closes a fact element this routine left open before the
        ' message is shown. The routine then resumes at the exit label, so the remaining rows are
        ' not written.
        If blnElementStarted Then textWriter.WriteEndElement()
        ' The message names the table being written and the error text, then the routine ends
        ' without writing the remaining rows.
        MsgBox("There is some problem in writing the " & strTableName & vbCrLf & "Error : " & Err.Description, MsgBoxStyle.Information)
        Resume LineExitFunction
    End Sub

End Class
