' Reads one company's loans-and-advances schedule rows from SQL Server and writes each filled-in
' value as an XBRL fact through the caller's XmlTextWriter. WriteScheduleDetailsLoansAndAdvances
' either sums the shared notes table into one member group or reads a named table row by row. It
' then walks every column and looks each one up in dtTaxonomy to get its prefix, period type and
' data type, skipping blank values, abstract elements and zero numeric values that are not forced
' to be written. Before each fact it calls CreateContextReferenceNew with the row's time-period,
' loans-and-advances and security members, and after each fact it appends a row to
' dtElementTaging. The connection cnTpXBRL, the TAG counter lnTAG, the disclosure counter
' lnDisclosure and the rDisclosure rich-text control are shared with the rest of the form and
' change as it runs.
Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strMemberToWrite picks the query: four member names produce summed rows, and anything else
    ''' reads strTableName directly. strConitionElement, when not empty, names a column that must be
    ''' non-blank for a row to be written. lnTAG is ByRef, so the caller sees every increment and
    ''' later calls continue numbering from there. textWriter must already be positioned inside the
    ''' element that the facts belong to.
    ''' </summary>
    Private Sub WriteScheduleDetailsLoansAndAdvances(ByVal strTableName As String, ByRef textWriter As System.Xml.XmlTextWriter, ByRef lnTAG As Long, ByVal strDecimals As String, ByVal strStartElement As String, ByVal strYearDetail As String, Optional ByVal intRowRef As Integer = 0, Optional ByVal strConitionElement As String = "", Optional ByVal strMemberToWrite As String = "")
        ' Any runtime error jumps to Err_Part, which reports it and returns normally, so the
        ' caller is never given an exception and carries on with the rest of the document.
        On Error GoTo Err_Part

        Dim ds As New DataSet
        Dim dtTempTable As New DataTable
        ' True only while a fact element has been started and not yet ended, so that the error
        ' handler knows whether it must close one.
        Dim blnGeneralHeaderWritten As Boolean

        blnGeneralHeaderWritten = False

        ' The form-wide connection is rebuilt only when it is Closed or Broken. An open connection
        ' is reused as it is, and the adapter below relies on it being usable.
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If

        ' The first three member branches share one pattern: filter the loans-and-advances notes
        ' table to a fixed list of MemberName values, sum every amount column per time-period and
        ' security classification pair, and label the result with the requested member name. Each
        ' pair therefore yields one row, whose MemberName is the literal member name and so always
        ' ends in "Member".
        If strMemberToWrite = "AdvanceTaxMember" Then
            ' Isnull replaces NULL with an empty string before the float conversion inside each
            ' Sum. FY and YearDetail are bound as parameters, while CompanyID and ReportType are
            ' appended as the text of numeric variables.
            StrSql = "Select CompanyID,FY,YearDetail,ReportType,ClassificationBasedOnTimePeriodMember,ClassificationOfAssetsBasedOnSecurityMember, " & _
                     "Sum(Convert(float,Isnull(LoansAndAdvancesGross,''))) as LoansAndAdvancesGross, " & _
                     "Sum(Convert(float,Isnull(AllowanceForBadAndDoubtfulLoansAndAdvances,''))) as AllowanceForBadAndDoubtfulLoansAndAdvances, " & _
                     "Sum(Convert(float,Isnull(LoansAndAdvances,''))) as LoansAndAdvances, " & _
                     "Sum(Convert(float,Isnull(LoansAndAdvancesDueByDirectors,''))) as LoansAndAdvancesDueByDirectors, " & _
                     "Sum(Convert(float,Isnull(LoansAndAdvancesDueByOtherOfficers,''))) as LoansAndAdvancesDueByOtherOfficers, " & _
                     "Sum(Convert(float,Isnull(LoansAndAdvancesDueByOthers,''))) as LoansAndAdvancesDueByOthers, " & _
                     "Sum(Convert(float,Isnull(LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers,''))) as LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers, " & _
                     " Sum(Convert(float,Isnull(LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner,''))) as LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner, " & _
                     " Sum(Convert(float,Isnull(LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector,''))) as LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector, " & _
                     " Sum(Convert(float,Isnull(LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember,''))) as LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember," & _
                     " Sum(Convert(float,Isnull(LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector,''))) as LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector," & _
                     "'AdvanceTaxMember' as  " & _
                     "MemberName " & _
                     "From [NotesSubclassificationFY12-LoansAndAdvancesFY12] Where CompanyID =" & intCompanyID.ToString & " And FY =@FY And YearDetail =@YearDetail And ReportType=" & intNatureOfReport.ToString & " And MemberName IN('AdvanceIncomeTaxPaidMember','AdvanceSalesTaxVATPaidMember','TaxDeductedAtSourceMember','AdvanceFringeBenefitTaxPaidMember','OtherAdvanceTaxesMember') " & _
                     " Group By CompanyID,FY,YearDetail,ReportType, ClassificationBasedOnTimePeriodMember,ClassificationOfAssetsBasedOnSecurityMember"

        ElseIf strMemberToWrite = "LoansAndAdvancesToRelatedPartiesMember" Then
            ' Same shape as the advance-tax query, but it sums only the four
            ' loans-and-advances-given member groups into a LoansAndAdvancesToRelatedPartiesMember
            ' row.
            StrSql = "Select CompanyID,FY,YearDetail,ReportType,ClassificationBasedOnTimePeriodMember,ClassificationOfAssetsBasedOnSecurityMember, " & _
                      "Sum(Convert(float,Isnull(LoansAndAdvancesGross,''))) as LoansAndAdvancesGross, " & _
                      "Sum(Convert(float,Isnull(AllowanceForBadAndDoubtfulLoansAndAdvances,''))) as AllowanceForBadAndDoubtfulLoansAndAdvances, " & _
                      "Sum(Convert(float,Isnull(LoansAndAdvances,''))) as LoansAndAdvances, " & _
                      "Sum(Convert(float,Isnull(LoansAndAdvancesDueByDirectors,''))) as LoansAndAdvancesDueByDirectors, " & _
                      "Sum(Convert(float,Isnull(LoansAndAdvancesDueByOtherOfficers,''))) as LoansAndAdvancesDueByOtherOfficers, " & _
                      "Sum(Convert(float,Isnull(LoansAndAdvancesDueByOthers,''))) as LoansAndAdvancesDueByOthers, " & _
                      "Sum(Convert(float,Isnull(LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers,''))) as LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers, " & _
                      " Sum(Convert(float,Isnull(LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner,''))) as LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner, " & _
                      " Sum(Convert(float,Isnull(LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector,''))) as LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector, " & _
                      " Sum(Convert(float,Isnull(LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember,''))) as LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember," & _
                      " Sum(Convert(float,Isnull(LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector,''))) as LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector," & _
                     "'LoansAndAdvancesToRelatedPartiesMember' as  " & _
                     "MemberName " & _
                     "From [NotesSubclassificationFY12-LoansAndAdvancesFY12] Where CompanyID =" & intCompanyID.ToString & " And FY =@FY And YearDetail =@YearDetail And ReportType=" & intNatureOfReport.ToString & " And MemberName IN('LoansAdvancesGivenSubsidiariesMember','LoansAdvancesGivenAssociatesMember','LoansAdvancesGivenDirectorsMember','LoansAdvancesGivenOtherRelatedPartiesMember') " & _
                     " Group By CompanyID,FY,YearDetail,ReportType, ClassificationBasedOnTimePeriodMember,ClassificationOfAssetsBasedOnSecurityMember"

        ElseIf strMemberToWrite = "OtherLoansAndAdvancesMember" Then
            ' Same shape again, with the longest member list, producing one
            ' OtherLoansAndAdvancesMember row per classification pair.
            StrSql = "Select CompanyID,FY,YearDetail,ReportType,ClassificationBasedOnTimePeriodMember,ClassificationOfAssetsBasedOnSecurityMember, " & _
                      "Sum(Convert(float,Isnull(LoansAndAdvancesGross,''))) as LoansAndAdvancesGross, " & _
                      "Sum(Convert(float,Isnull(AllowanceForBadAndDoubtfulLoansAndAdvances,''))) as AllowanceForBadAndDoubtfulLoansAndAdvances, " & _
                      "Sum(Convert(float,Isnull(LoansAndAdvances,''))) as LoansAndAdvances, " & _
                      "Sum(Convert(float,Isnull(LoansAndAdvancesDueByDirectors,''))) as LoansAndAdvancesDueByDirectors, " & _
                      "Sum(Convert(float,Isnull(LoansAndAdvancesDueByOtherOfficers,''))) as LoansAndAdvancesDueByOtherOfficers, " & _
                      "Sum(Convert(float,Isnull(LoansAndAdvancesDueByOthers,''))) as LoansAndAdvancesDueByOthers, " & _
                      "Sum(Convert(float,Isnull(LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers,''))) as LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers, " & _
                      " Sum(Convert(float,Isnull(LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner,''))) as LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner, " & _
                      " Sum(Convert(float,Isnull(LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector,''))) as LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector, " & _
                      " Sum(Convert(float,Isnull(LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember,''))) as LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember," & _
                      " Sum(Convert(float,Isnull(LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector,''))) as LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector," & _
                     "'OtherLoansAndAdvancesMember' as  " & _
                     "MemberName " & _
                     "From [NotesSubclassificationFY12-LoansAndAdvancesFY12] Where CompanyID =" & intCompanyID.ToString & " And FY =@FY And YearDetail =@YearDetail And ReportType=" & intNatureOfReport.ToString & " And MemberName IN('PrepaidExpensesMember','AdvanceIncomeTaxPaidMember','AdvanceSalesTaxVATPaidMember','TaxDeductedAtSourceMember','AdvanceFringeBenefitTaxPaidMember','OtherAdvanceTaxesMember','MATCreditEntitlementMember','CenvatReceivableMember','VATReceivableMember','ServiceTaxReceivableMember','OtherTaxesReceivableMember','ExportIncentivesReceivablesMember','InterestIncomeAccruedButNotDueMember','IntercorporateDepositsMember','DepositsWithStatutoryAuthoritiesMember','OtherDepositAssetsMember','NotesReceivableMember','ClaimsRecoverableMember','ShareApplicationMoneyGivenMember','OtherLoansAndAdvancesOthersMember') " & _
                     " Group By CompanyID,FY,YearDetail,ReportType, ClassificationBasedOnTimePeriodMember,ClassificationOfAssetsBasedOnSecurityMember"

        ElseIf strMemberToWrite = "LoansAndAdvancesMember" Then
            ' This branch has no MemberName filter. It sums every row whose time-period and
            ' security classification columns are both non-empty. Rows labelled
            ' LoansAndAdvancesMember are later given contexts without the loans-and-advances axis.
            StrSql = "Select CompanyID,FY,YearDetail,ReportType,ClassificationBasedOnTimePeriodMember,ClassificationOfAssetsBasedOnSecurityMember, " & _
                       "Sum(Convert(float,Isnull(LoansAndAdvancesGross,''))) as LoansAndAdvancesGross, " & _
                       "Sum(Convert(float,Isnull(AllowanceForBadAndDoubtfulLoansAndAdvances,''))) as AllowanceForBadAndDoubtfulLoansAndAdvances, " & _
                       "Sum(Convert(float,Isnull(LoansAndAdvances,''))) as LoansAndAdvances, " & _
                       "Sum(Convert(float,Isnull(LoansAndAdvancesDueByDirectors,''))) as LoansAndAdvancesDueByDirectors, " & _
                       "Sum(Convert(float,Isnull(LoansAndAdvancesDueByOtherOfficers,''))) as LoansAndAdvancesDueByOtherOfficers, " & _
                       "Sum(Convert(float,Isnull(LoansAndAdvancesDueByOthers,''))) as LoansAndAdvancesDueByOthers, " & _
                       "Sum(Convert(float,Isnull(LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers,''))) as LoansAndAdvancesDueByDirectorsOtherOfficersOrOthers, " & _
                       " Sum(Convert(float,Isnull(LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner,''))) as LoansAndAdvancesDueByFirmsInWhichAnyDirectorIsPartner, " & _
                       " Sum(Convert(float,Isnull(LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector,''))) as LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsDirector, " & _
                       " Sum(Convert(float,Isnull(LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember,''))) as LoansAndAdvancesDueByPrivateCompaniesInWhichAnyDirectorIsMember," & _
                       " Sum(Convert(float,Isnull(LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector,''))) as LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector," & _
                       "'LoansAndAdvancesMember' as  " & _
                       "MemberName " & _
                       "From [NotesSubclassificationFY12-LoansAndAdvancesFY12] Where CompanyID =" & intCompanyID.ToString & " And FY =@FY And Isnull(ClassificationBasedOnTimePeriodMember,'') <>'' And Isnull(ClassificationOfAssetsBasedOnSecurityMember,'') <>''  And ReportType=" & intNatureOfReport.ToString & " And YearDetail=@YearDetail" & _
                       " Group By CompanyID,FY,YearDetail,ReportType, ClassificationBasedOnTimePeriodMember,ClassificationOfAssetsBasedOnSecurityMember"

        Else
            ' Fallback path: every column of strTableName for this company, year and report type,
            ' in ID order. Doubling any "]" keeps the whole name inside one bracketed identifier.
            StrSql = "Select * From [" & Replace(strTableName, "]", "]]") & _
                 "] Where CompanyID =" & intCompanyID.ToString & _
                 " And FY =@FY And ReportType = " & intNatureOfReport.ToString & _
                 " And YearDetail =@YearDetail Order by ID"
        End If

        Dim daTempTable As New SqlClient.SqlDataAdapter(StrSql, cnTpXBRL)
        ' @FY comes from the form-level strFY, not from a parameter of this method. If(x, "")
        ' passes an empty string when the value is Nothing, so the parameter always has a value.
        daTempTable.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        daTempTable.SelectCommand.Parameters.AddWithValue("@YearDetail", If(strYearDetail, ""))
        ' The DataSet table is named by the literal text "strTableName", not by the variable, and
        ' the next line reads it back under that same literal.
        daTempTable.Fill(ds, "strTableName")
        dtTempTable = ds.Tables("strTableName")

        Dim intRow As Integer
        Dim intColumn As Integer
        Dim strElementInstanceName As String = ""
        Dim strElementName As String
        Dim blnMandatory As Boolean
        Dim strAxisOrAbstractPrefix As String
        Dim strAxisOrAbstractColumnName As String
        Dim strClassificationOfLoansAndAdvancesMemberName As String
        Dim strClassificationOfLoansAndAdvancesMemberName1 As String
        Dim strClassificationOfLoansAndAdvancesMemberName2 As String
        Dim strPrefix As String
        Dim strClassificationOfLoansAndAdvancesName As String
        Dim strClassificationOfAssetsBasedOnSecurityMember As String
        Dim strClassificationOfAssetsBasedOnSecurityName As String
        Dim strCurrentContextID As String
        Dim strContextID As String
        Dim strValueToWrite As String

        Dim wb As Windows.Forms.WebBrowser
        Dim objRTFtoHTML As RTFtoHTML

        ' Fixed axis names that are handed to CreateContextReferenceNew together with the member
        ' values read from each row.
        strClassificationOfLoansAndAdvancesMemberName = "ClassificationBasedOnTimePeriodAxis"
        strClassificationOfLoansAndAdvancesName = "ClassificationOfLoansAndAdvancesAxis"
        strClassificationOfAssetsBasedOnSecurityName = "ClassificationOfAssetsBasedOnSecurityAxis"
        ' The prefix of ClassificationBasedOnTimePeriodAxis is used for every context this call
        ' builds. If dtTaxonomy has no such element, Select returns an empty array, indexing (0)
        ' raises an error, and control goes to Err_Part before anything is written.
        strPrefix = dtTaxonomy.Select("ElementName='ClassificationBasedOnTimePeriodAxis'")(0).Item("Prefix")

        strContextID = ""
        ' One pass per result row; each row may write several facts, one per qualifying column.
        For intRow = 0 To dtTempTable.Rows.Count - 1
            ' Cleared for each row before any context is requested for it.
            strContextID = ""
            ' Only rows whose MemberName ends in "Member" produce facts. Rows from the summing
            ' queries always pass, while rows from a plain table depend on its data.
            If dtTempTable.Rows(intRow)("MemberName").EndsWith("Member") Then

                strAxisOrAbstractColumnName = CType(dtTempTable.Rows(intRow)("MemberName"), String)
                strAxisOrAbstractColumnName = strAxisOrAbstractColumnName.Replace("*", "").Trim

                ' The three member values are read once per row, with DBNull becoming an empty
                ' string. Together they decide which axes the contexts for this row carry.
                strClassificationOfLoansAndAdvancesMemberName1 = IIf(IsDBNull(dtTempTable.Rows(intRow)("ClassificationBasedOnTimePeriodMember")) = True, "", dtTempTable.Rows(intRow)("ClassificationBasedOnTimePeriodMember"))
                strClassificationOfLoansAndAdvancesMemberName2 = IIf(IsDBNull(dtTempTable.Rows(intRow)("MemberName")) = True, "", dtTempTable.Rows(intRow)("MemberName"))
                strClassificationOfAssetsBasedOnSecurityMember = IIf(IsDBNull(dtTempTable.Rows(intRow)("ClassificationOfAssetsBasedOnSecurityMember")) = True, "", dtTempTable.Rows(intRow)("ClassificationOfAssetsBasedOnSecurityMember"))
                ' When a condition column is given, a row with a NULL or empty value there is
                ' skipped entirely, whatever its other columns hold.
                If strConitionElement <> "" Then
                    If IIf(IsDBNull(dtTempTable.Rows(intRow)(strConitionElement)) = True, "", dtTempTable.Rows(intRow)(strConitionElement)).ToString <> "" Then
                        'if this condition column is not blank then proceed
                    Else
                        Continue For 'go to next row if condition column is blank
                    End If
                End If

                ' Every column is treated as a candidate element. A column that does not match a
                ' taxonomy ElementName is dropped at the lookup below.
                For intColumn = 0 To dtTempTable.Columns.Count - 1
                    ' Reset for each column so that one column's decision cannot carry into the
                    ' next.
                    blnMandatory = False
                    strElementInstanceName = ""
                    strElementName = dtTempTable.Columns(intColumn).ColumnName
                    ' Asterisks are removed and the name is trimmed. strElementName keeps any
                    ' suffix, because it is still needed to read the row value and to pick the
                    ' period.
                    strElementName = strElementName.Replace("*", "").Trim

                    ' Suffixes are removed by length to recover the taxonomy element name. For
                    ' example, "LoansAndAdvances-Closing" loses 8 characters and becomes
                    ' "LoansAndAdvances", and "-Carried to Balance Sheet" removes 25.
                    If strElementName.EndsWith("-Opening") Then
                        strElementInstanceName = strElementName.Substring(0, strElementName.Length - 8)
                    ElseIf strElementName.EndsWith("-Closing") Then
                        strElementInstanceName = strElementName.Substring(0, strElementName.Length - 8)
                    ElseIf strElementName.EndsWith("-Brought Forward") Then
                        strElementInstanceName = strElementName.Substring(0, strElementName.Length - 16)
                    ElseIf strElementName.EndsWith("-Carried to Balance Sheet") Then
                        strElementInstanceName = strElementName.Substring(0, strElementName.Length - 25)
                    Else
                        strElementInstanceName = strElementName
                    End If

                    ' An opening column is skipped only when strYearDetail equals strFY and the
                    ' first-year-of-filing box is checked. In every other case opening values are
                    ' written with the prior-year instant context.
                    If strElementName.EndsWith("-Opening") And strYearDetail = strFY And chkFirstYearOfFiling.Checked = True Then
                        'if this is the first year of filing then no need to write opening balances
                        Continue For
                    End If

                    ' The element name is placed inside quotes in a DataTable.Select filter, so
                    ' the match is on the exact name after the suffix is removed.
                    If dtTaxonomy.Select("ElementName ='" & strElementInstanceName & "'").Length = 0 Then
                        Continue For
                    Else
                        strAxisOrAbstractPrefix = dtTaxonomy.Select("ElementName='" & strElementInstanceName & "'")(0).Item("Prefix")
                    End If

                    ' Abstract elements never produce a fact. Only a taxonomy Abstract value of
                    ' exactly "true" marks an element as abstract here.
                    If dtTaxonomy.Select("ElementName='" & strElementInstanceName & "'")(0).Item("Abstract") <> "true" Then
                        ' An element listed in dtMandatory is written whenever its value is
                        ' non-blank, including zero.
                        If dtMandatory.Select("ElementName='" & strElementInstanceName & "'").Length > 0 Then
                            blnMandatory = True
                        End If

                        ' For elements that are not listed as mandatory, a numeric data type
                        ' counts only when Val gives a non-zero value. For example, 0 is skipped
                        ' and 1250 is written. Any other data type counts as soon as the value is
                        ' non-blank.
                        If blnMandatory = False Then
                            If IIf(IsDBNull(dtTempTable.Rows(intRow)(strElementName)) = True, "", dtTempTable.Rows(intRow)(strElementName)).ToString <> "" Then
                                Select Case dtTaxonomy.Select("ElementName='" & strElementInstanceName & "'")(0).Item("DataType")
                                    Case "xbrli:monetaryItemType", "num:perShareItemType", "xbrli:sharesItemType", "num:percentItemType", "xbrli:decimalItemType", "xbrli:pureItemType"
                                        ' Comparing to Nothing compares to the Double default 0,
                                        ' so this tests for a non-zero value.
                                        If Val(IIf(IsDBNull(dtTempTable.Rows(intRow)(strElementName)) = True, 0, dtTempTable.Rows(intRow)(strElementName))) <> Nothing Then
                                            'If mandatory column value <> nothing then proceed
                                            blnMandatory = True
                                        Else
                                            blnMandatory = False
                                        End If
                                    Case Else
                                        blnMandatory = True
                                End Select
                            End If
                        End If

                        Select Case strElementInstanceName
                            ' These six elements are always written when non-blank, even at zero.
                            ' For example, LoansAndAdvances = 0 produces a fact, while
                            ' LoansAndAdvancesDueByOthers = 0 does not, unless dtMandatory lists
                            ' it.
                            Case "LoansAndAdvances", "LoansAndAdvancesGross", "AllowanceForBadAndDoubtfulLoansAndAdvances", "LoansAndAdvancesDueByDirectors", "LoansAndAdvancesDueByOtherOfficers", "LoansAndAdvancesDueByFirmsOrCompaniesInWhichAnyDirectorIsPartnerOrDirector"
                                blnMandatory = True
                        End Select

                        ' A NULL or empty cell never produces a fact, whatever the mandatory flag
                        ' says.
                        If IIf(IsDBNull(dtTempTable.Rows(intRow)(strElementName)) = True, "", dtTempTable.Rows(intRow)(strElementName)).ToString = "" Then
                            Continue For 'if blank value then do not write that tag
                        End If

                        If blnMandatory = True Then
                            ' Each fact gets the next TAG number. Because lnTAG is ByRef, the ids
                            ' stay unique across every call that shares the same counter.
                            lnTAG = lnTAG + 1
                            ' Stays empty when the period type is neither duration nor instant,
                            ' and in that case no contextRef attribute is written.
                            strCurrentContextID = ""
                            ' Duration contexts use the last four characters of strYearDetail as
                            ' the year. For example, a strYearDetail ending in 2012 produces an id
                            ' starting "D2012-".
                            If dtTaxonomy.Select("ElementName='" & strElementInstanceName & "'")(0).Item("PeriodType") = "duration" Then
                                'create duration context
                                If strClassificationOfLoansAndAdvancesMemberName2 = "LoansAndAdvancesMember" Then
                                    CreateContextReferenceNew("D", Strings.Right(strYearDetail, 4), strTableName, strContextID, textWriter, strClassificationOfAssetsBasedOnSecurityMember, strPrefix, strClassificationOfLoansAndAdvancesMemberName, strClassificationOfLoansAndAdvancesMemberName1, strClassificationOfAssetsBasedOnSecurityName, strClassificationOfAssetsBasedOnSecurityMember, "", "", "", "", False, "")
                                    ' The context id is built as period letter, year, "-" and
                                    ' strContextID as it stands after the call, and this same text
                                    ' is later written as contextRef.
                                    strCurrentContextID = "D" & Strings.Right(strYearDetail, 4) & "-" & strContextID
                                Else
                                    CreateContextReferenceNew("D", Strings.Right(strYearDetail, 4), strTableName, strContextID, textWriter, strClassificationOfAssetsBasedOnSecurityMember, strPrefix, strClassificationOfLoansAndAdvancesMemberName, strClassificationOfLoansAndAdvancesMemberName1, strClassificationOfLoansAndAdvancesName, strClassificationOfLoansAndAdvancesMemberName2, strClassificationOfAssetsBasedOnSecurityName, strClassificationOfAssetsBasedOnSecurityMember, "", "", False, "")
                                    strCurrentContextID = "D" & Strings.Right(strYearDetail, 4) & "-" & strContextID
                                End If

                            ElseIf dtTaxonomy.Select("ElementName='" & strElementInstanceName & "'")(0).Item("PeriodType") = "instant" Then
                                'create instant context
                                If strElementName.EndsWith("-Opening") Or strElementName.EndsWith("-Brought Forward") Then
                                    If strClassificationOfLoansAndAdvancesMemberName2 = "LoansAndAdvancesMember" Then
                                        CreateContextReferenceNew("I", Val(Strings.Right(strYearDetail, 4) - 1).ToString, strTableName, strContextID, textWriter, strClassificationOfAssetsBasedOnSecurityMember, strPrefix, strClassificationOfLoansAndAdvancesMemberName, strClassificationOfLoansAndAdvancesMemberName1, strClassificationOfAssetsBasedOnSecurityName, strClassificationOfAssetsBasedOnSecurityMember, "", "", "", "", False, "")
                                        strCurrentContextID = "I" & Val(Strings.Right(strYearDetail, 4) - 1).ToString & "-" & strContextID
                                    Else
                                        CreateContextReferenceNew("I", Val(Strings.Right(strYearDetail, 4) - 1).ToString, strTableName, strContextID, textWriter, strClassificationOfAssetsBasedOnSecurityMember, strPrefix, strClassificationOfLoansAndAdvancesMemberName, strClassificationOfLoansAndAdvancesMemberName1, strClassificationOfLoansAndAdvancesName, strClassificationOfLoansAndAdvancesMemberName2, strClassificationOfAssetsBasedOnSecurityName, strClassificationOfAssetsBasedOnSecurityMember, "", "", False, "")
                                        strCurrentContextID = "I" & Val(Strings.Right(strYearDetail, 4) - 1).ToString & "-" & strContextID
                                    End If
                                Else
                                    ' Closing, carried and unsuffixed instant values use the
                                    ' current year, so a year ending in 2012 gives an id starting
                                    ' "I2012-".
                                    If strClassificationOfLoansAndAdvancesMemberName2 = "LoansAndAdvancesMember" Then
                                        CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4), strTableName, strContextID, textWriter, strClassificationOfAssetsBasedOnSecurityMember, strPrefix, strClassificationOfLoansAndAdvancesMemberName, strClassificationOfLoansAndAdvancesMemberName1, strClassificationOfAssetsBasedOnSecurityName, strClassificationOfAssetsBasedOnSecurityMember, "", "", "", "", False, "")
                                        strCurrentContextID = "I" & Strings.Right(strYearDetail, 4) & "-" & strContextID
                                    Else
                                        CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4), strTableName, strContextID, textWriter, strClassificationOfAssetsBasedOnSecurityMember, strPrefix, strClassificationOfLoansAndAdvancesMemberName, strClassificationOfLoansAndAdvancesMemberName1, strClassificationOfLoansAndAdvancesName, strClassificationOfLoansAndAdvancesMemberName2, strClassificationOfAssetsBasedOnSecurityName, strClassificationOfAssetsBasedOnSecurityMember, "", "", False, "")
                                        strCurrentContextID = "I" & Strings.Right(strYearDetail, 4) & "-" & strContextID
                                    End If
                                End If
                            End If
                            ' The qualified name is built from the element's own taxonomy prefix,
                            ' which can differ from the axis prefix held in strPrefix.
                            textWriter.WriteStartElement(strAxisOrAbstractPrefix & ":" & strElementInstanceName)
                            ' Set immediately after the start tag so that an error in any of the
                            ' attribute or value writes below still lets Err_Part close the
                            ' element.
                            blnGeneralHeaderWritten = True

                            textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                            ' The decimals attribute depends on data type: monetary and shares use
                            ' the caller's strDecimals, percent uses 4, decimal and pure use 2,
                            ' and per-share uses INF. Other types get no decimals attribute.
                            Select Case dtTaxonomy.Select("ElementName='" & strElementInstanceName & "'")(0).Item("DataType")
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
                            If strCurrentContextID <> "" Then
                                textWriter.WriteAttributeString("contextRef", strCurrentContextID)
                            End If
                            ' This second lookup picks the unitRef and how the value is formatted.
                            ' Numeric cells go through Val, so a non-numeric string becomes 0.
                            Select Case dtTaxonomy.Select("ElementName='" & strElementInstanceName & "'")(0).Item("DataType")
                                Case "xbrli:monetaryItemType"
                                    textWriter.WriteAttributeString("unitRef", "INR")
                                    ' Monetary amounts pass through ConvertToActualAmount with the
                                    ' company's rounding level before being written, with unit
                                    ' INR.
                                    textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dtTempTable.Rows(intRow)(strElementName)) = True, 0, dtTempTable.Rows(intRow)(strElementName)))))
                                Case "xbrli:decimalItemType"
                                    textWriter.WriteAttributeString("unitRef", "INR")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTempTable.Rows(intRow)(strElementName)) = True, 0, dtTempTable.Rows(intRow)(strElementName))))
                                Case "num:perShareItemType"
                                    textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTempTable.Rows(intRow)(strElementName)) = True, 0, dtTempTable.Rows(intRow)(strElementName))))
                                Case "num:percentItemType"
                                    textWriter.WriteAttributeString("unitRef", "Pure")
                                    ' Percent and pure values are stored as whole percentages and
                                    ' written as fractions. For example, 12.5 is written as 0.125
                                    ' with unit Pure.
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTempTable.Rows(intRow)(strElementName)) = True, 0, dtTempTable.Rows(intRow)(strElementName))) * 0.01)
                                Case "xbrli:pureItemType"
                                    textWriter.WriteAttributeString("unitRef", "Pure")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTempTable.Rows(intRow)(strElementName)) = True, 0, dtTempTable.Rows(intRow)(strElementName))) * 0.01)
                                Case "xbrli:sharesItemType"
                                    textWriter.WriteAttributeString("unitRef", "Shares")
                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTempTable.Rows(intRow)(strElementName)) = True, 0, dtTempTable.Rows(intRow)(strElementName))))
                                Case "xbrli:dateItemType"
                                    If IIf(IsDBNull(dtTempTable.Rows(intRow)(strElementName)) = True, "", dtTempTable.Rows(intRow)(strElementName)) <> "" Then
                                        ' The stored text is parsed with CDate and written in
                                        ' year-month-day form.
                                        textWriter.WriteString(CDate(CStr(dtTempTable.Rows(intRow)(strElementName))).ToString("yyyy-MM-dd"))
                                    End If
                                Case "xbrli:booleanItemType"
                                    ' The value is trimmed and compared without regard to case.
                                    ' TRUE, 1, YES and Y become "true", and any other text becomes
                                    ' "false".
                                    Select Case UCase(CStr(IIf(IsDBNull(dtTempTable.Rows(intRow)(strElementName)) = True, "", dtTempTable.Rows(intRow)(strElementName))).Trim)
                                        Case "TRUE", "1", "YES", "Y"
                                            strValueToWrite = "true"
                                        Case Else
                                            strValueToWrite = "false"
                                    End Select
                                    textWriter.WriteString(strValueToWrite)
                                Case "nonnum:textBlockItemType"
                                    ' Text that starts with "{\" is loaded as RTF, and any other
                                    ' text as plain text. Either way rDisclosure.Rtf then holds
                                    ' RTF for the conversion below.
                                    If IIf(IsDBNull(dtTempTable.Rows(intRow)(strElementName)) = True, "", dtTempTable.Rows(intRow)(strElementName)).ToString.StartsWith("{\") Then
                                        rDisclosure.Rtf = IIf(IsDBNull(dtTempTable.Rows(intRow)(strElementName)) = True, "", dtTempTable.Rows(intRow)(strElementName))
                                    Else
                                        rDisclosure.Text = IIf(IsDBNull(dtTempTable.Rows(intRow)(strElementName)) = True, "", dtTempTable.Rows(intRow)(strElementName))
                                    End If
                                    If rDisclosure.Text.Trim <> "" Then
                                        ' The conversion falls back to a second path only when
                                        ' ConvertToHTMLFile returns blank. Otherwise its HTML is
                                        ' passed through TPXBRL.CleanHtml.
                                        If ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                            wb = New System.Windows.Forms.WebBrowser
                                            objRTFtoHTML = New RTFtoHTML
                                            objRTFtoHTML.rtf = rDisclosure.Rtf
                                            ' The fallback writes the RTFtoHTML output to a
                                            ' numbered .htm file under Temp in the startup folder.
                                            ' That folder must already exist, or the error handler
                                            ' runs.
                                            IO.File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm", objRTFtoHTML.html)
                                            wb.Visible = False
                                            wb.Navigate(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm")
                                            ' DoEvents keeps the message loop running so that the
                                            ' hidden browser can finish loading. Its DocumentText
                                            ' is read only once ReadyState is Complete.
                                            While wb.ReadyState <> WebBrowserReadyState.Complete
                                                Application.DoEvents()
                                            End While
                                            textWriter.WriteString(wb.DocumentText)
                                            ' Incremented after each use so that the next fallback
                                            ' disclosure is written to a different Temp file.
                                            lnDisclosure = lnDisclosure + 1
                                            wb.Stop()
                                            wb.Dispose()
                                        Else
                                            ' XmlTextWriter.WriteString escapes markup characters,
                                            ' so the HTML ends up in the fact as escaped text
                                            ' rather than as child elements.
                                            textWriter.WriteString(TPXBRL.CleanHtml(ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                        End If
                                    End If
                                Case Else
                                    ' Every remaining data type is written as trimmed text after
                                    ' ReplaceSpecialCharacter.
                                    textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dtTempTable.Rows(intRow)(strElementName)) = True, "", dtTempTable.Rows(intRow)(strElementName))).Trim))
                            End Select
                            textWriter.WriteEndElement()
                            ' Cleared once the element is closed, so a later error does not end an
                            ' element that belongs to the caller.
                            blnGeneralHeaderWritten = False

                            Dim drnew As DataRow
                            ' Each written fact is recorded in dtElementTaging with its element,
                            ' TAG id, context id, source table and company. This is the only place
                            ' in this method that adds rows to that table.
                            drnew = dtElementTaging.NewRow()
                            drnew("ElementName") = strElementInstanceName
                            drnew("TAGName") = "TAG" & lnTAG.ToString
                            drnew("ContextRefence") = strCurrentContextID
                            drnew("TableName") = strTableName
                            drnew("CompanyID") = intCompanyID
                            dtElementTaging.Rows.Add(drnew)
                        End If
                    End If

                Next
            End If
        Next
Exit_Part:
        Exit Sub
Err_Part:
        MsgBox(Err.Description)
        ' Closing the half-written fact keeps the writer's nesting balanced, so the caller can go
        ' on writing after this method returns.
        If blnGeneralHeaderWritten = True Then
            textWriter.WriteEndElement()
        End If
        MsgBox("There is some problem in writing the " & strTableName & vbCrLf & "Error : " & Err.Description, MsgBoxStyle.Information)
        ' Resume Exit_Part clears the error and leaves the method normally. The facts already
        ' written and recorded stay in place, and the remaining rows are not processed.
        Resume Exit_Part

    End Sub

End Class
