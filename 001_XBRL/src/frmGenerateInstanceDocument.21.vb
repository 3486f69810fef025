Imports System.io
Imports System.Data.SqlClient
Imports System.Xml
Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one schedule of intangible-asset facts into textWriter for the year in strYearDetail.
    ''' strMemberDetails selects the view: carrying amount, gross carrying amount, or accumulated
    ''' amortisation and impairment. The three flags choose between a company-wide total, totals per
    ''' sub-class, totals per class and sub-class, or the raw rows. lnTAG is shared with the caller
    ''' and advances once per fact written.
    ''' </summary>
    Private Sub WriteScheduleDetailsIntangibleAssetNew(ByVal blnAllMember As Boolean, ByVal blnParentSummation As Boolean, ByVal blnSummation As Boolean, ByVal strTableName As String, ByRef textWriter As XmlTextWriter, ByRef lnTAG As Long, ByVal strDecimals As String, ByVal strStartElement As String, ByVal strYearDetail As String, ByVal strMemberDetails As String, Optional ByVal intRowRef As Integer = 0, Optional ByVal strConitionElement As String = "")
        ' cmdTxt gets text only in the summation branch. In every other mode it stays unassigned,
        ' and that is how the later test decides whether to run the second, axis-level query.
        Dim cmdTxt As String
        ' Any runtime error jumps to Err_Handler. The handler abandons the remaining rows, but
        ' facts already written stay in the document.
        On Error GoTo Err_Handler
        ' blnRowStarted is raised only between a fact's start tag and its end tag, so Err_Handler
        ' can tell whether an element is still open. blnRowTagged holds the decision for the
        ' current column alone, whether it becomes a fact, and it is recomputed column by column.
        Dim blnRowStarted As Boolean, blnRowTagged As Boolean
        ' sqlAdp runs whichever main query the flags chose. sqlAdpData is created only when cmdTxt
        ' holds text, which happens in summation mode only.
        Dim sqlAdp As SqlDataAdapter, sqlAdpData As SqlDataAdapter
        ' Holds the dtElementTaging record that is built and added after each fact is written. The
        ' duplicate guard and the previous-year lookups depend on these records.
        Dim rowElementTaging As DataRow
        ' dsData receives the main query result. dsAXIS receives the FY-wide summation result and
        ' is filled only in summation mode; otherwise it stays an empty dataset.
        Dim dsData As New DataSet, dsAXIS As DataSet
        ' The empty table created here does not survive. After the fill, dtData is pointed at the
        ' table that Fill added to dsData, so the column set is the query's own.
        Dim dtData As New DataTable, dtAxis As DataTable
        dsAXIS = New DataSet
        ' dtAxis stays this empty table in every mode except summation. In summation mode the fill
        ' further down replaces it.
        dtAxis = New DataTable

        ' Before any column is examined, the flag is set again inside the column loop. This
        ' starting value therefore matters only for code that runs before that loop.
        blnRowTagged = False

        ' A closed or broken connection is replaced with a new one from strRegConnectionString
        ' before either query runs.
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            ' The replacement connection is stored back into the shared cnTpXBRL, so later calls
            ' find it already open. Any other state, including Open, is used as it stands. The
            ' method does not close the connection when it ends, so it stays available to the
            ' caller and to later schedule writers.
            cnTpXBRL = New SqlConnection(strRegConnectionString)
            ' If the open fails, the error goes to Err_Handler. Neither query runs and no fact is
            ' written for this schedule, but the caller's lnTAG is unchanged.
            cnTpXBRL.Open()
        End If

        ' The flags are checked in order, so AllMember wins over ParentSummation, and
        ' ParentSummation wins over Summation. With none set, rows are read directly from
        ' strTableName.
        If blnAllMember Then
            ' Isnull turns a null cell into an empty string, and SQL Server converts an empty
            ' string to float 0, so null cells add nothing to the sums. An aggregate without Group
            ' By still returns one row when no data matches, with every sum null. Those nulls are
            ' read as 0 further down. The literal 'AllMember' ends in "Member", so this row always
            ' passes the name filter below.
            StrSql = "Select 'AllMember' as MemberName,'AllMember' as SubMember, " & _
                        " Sum(Convert(float,Isnull([GrossIntangibleAssets-Opening],''))) as 'GrossIntangibleAssets-Opening', " & _
                        " Sum(Convert(float,Isnull(GrossAdditionsThroughInternalDevelopment,''))) as 'GrossAdditionsThroughInternalDevelopment'," & _
                        " Sum(Convert(float,Isnull(GrossAdditionsOtherThanThroughBusinessCombinationsIntangibleAssets,''))) as 'GrossAdditionsOtherThanThroughBusinessCombinationsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossAcquisitionsThroughBusinessCombinationsIntangibleAssets,''))) as 'GrossAcquisitionsThroughBusinessCombinationsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossAdditionsToIntangibleAssets,''))) as 'GrossAdditionsToIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossRevaluationIncreaseDecreaseIntangibleAssets,''))) as 'GrossRevaluationIncreaseDecreaseIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossDisposalsIntangibleAssetsThroughDemergers,''))) as 'GrossDisposalsIntangibleAssetsThroughDemergers'," & _
                        " Sum(Convert(float,Isnull(GrossDisposalsIntangibleAssetsOthers,''))) as 'GrossDisposalsIntangibleAssetsOthers'," & _
                        " Sum(Convert(float,Isnull(GrossDisposalsIntangibleAssets,''))) as 'GrossDisposalsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossRetirementsOfIntangibleAssets,''))) as 'GrossRetirementsOfIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossIncreaseDecreaseThroughNetExchangeDifferencesIntangibleAssets,''))) as 'GrossIncreaseDecreaseThroughNetExchangeDifferencesIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossOtherAdjustmentsIntangibleAssetsOthers,''))) as 'GrossOtherAdjustmentsIntangibleAssetsOthers'," & _
                        " Sum(Convert(float,Isnull(GrossOtherAdjustmentsIntangibleAssets,''))) as 'GrossOtherAdjustmentsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossChangesInIntangibleAssets,''))) as 'GrossChangesInIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull([GrossIntangibleAssets-Closing],''))) as 'GrossIntangibleAssets-Closing'," & _
            " Sum(Convert(float,Isnull([AmortIntangibleAssets-Opening],''))) as 'AmortIntangibleAssets-Opening'," & _
                        " Sum(Convert(float,Isnull(AmortAmortizationIntangibleAssets,''))) as 'AmortAmortizationIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets,''))) as 'AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets,''))) as 'AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortRevaluationIncreaseDecreaseIntangibleAssets,''))) as 'AmortRevaluationIncreaseDecreaseIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortDisposalsIntangibleAssetsThroughDemergers,''))) as 'AmortDisposalsIntangibleAssetsThroughDemergers'," & _
                        " Sum(Convert(float,Isnull(AmortDisposalsIntangibleAssetsOthers,''))) as 'AmortDisposalsIntangibleAssetsOthers'," & _
                        " Sum(Convert(float,Isnull(AmortDisposalsIntangibleAssets,''))) as 'AmortDisposalsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortRetirementsOfIntangibleAssets,''))) as 'AmortRetirementsOfIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortIncreaseDecreaseThroughNetExchangeDifferencesIntangibleAssets,''))) as 'AmortIncreaseDecreaseThroughNetExchangeDifferencesIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortOtherAdjustmentsIntangibleAssetsOthers,''))) as 'AmortOtherAdjustmentsIntangibleAssetsOthers'," & _
                        " Sum(Convert(float,Isnull(AmortOtherAdjustmentsIntangibleAssets,''))) as 'AmortOtherAdjustmentsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortChangesInIntangibleAssets,''))) as 'AmortChangesInIntangibleAssets'," & _
            " Sum(Convert(float,Isnull([AmortIntangibleAssets-Closing],''))) as 'AmortIntangibleAssets-Closing'," & _
            " Sum(Convert(float,Isnull([NetCarrying-Opening],''))) as 'NetCarrying-Opening'," & _
            " Sum(Convert(float,Isnull([NetCarrying-Closing],''))) as 'NetCarrying-Closing'" & _
            " From [Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12]" & _
            " Where(CompanyID = " & intCompanyID.ToString & ") And ReportType = " & intNatureOfReport.ToString & " And YearDetail = @YearDetail And FY = @FY"
        ElseIf blnParentSummation Then
            ' This returns one row per MemberName. Every row gets the same fixed SubMember, and
            ' the loop later uses that as the class for the parent total.
            StrSql = "Select 'CompanyTotalIntangibleAssetsMember' as SubMember,MemberName," & _
                        " Sum(Convert(float,Isnull([GrossIntangibleAssets-Opening],''))) as 'GrossIntangibleAssets-Opening', " & _
                        " Sum(Convert(float,Isnull(GrossAdditionsThroughInternalDevelopment,''))) as 'GrossAdditionsThroughInternalDevelopment'," & _
                        " Sum(Convert(float,Isnull(GrossAdditionsOtherThanThroughBusinessCombinationsIntangibleAssets,''))) as 'GrossAdditionsOtherThanThroughBusinessCombinationsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossAcquisitionsThroughBusinessCombinationsIntangibleAssets,''))) as 'GrossAcquisitionsThroughBusinessCombinationsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossAdditionsToIntangibleAssets,''))) as 'GrossAdditionsToIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossRevaluationIncreaseDecreaseIntangibleAssets,''))) as 'GrossRevaluationIncreaseDecreaseIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossDisposalsIntangibleAssetsThroughDemergers,''))) as 'GrossDisposalsIntangibleAssetsThroughDemergers'," & _
                        " Sum(Convert(float,Isnull(GrossDisposalsIntangibleAssetsOthers,''))) as 'GrossDisposalsIntangibleAssetsOthers'," & _
                        " Sum(Convert(float,Isnull(GrossDisposalsIntangibleAssets,''))) as 'GrossDisposalsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossRetirementsOfIntangibleAssets,''))) as 'GrossRetirementsOfIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossIncreaseDecreaseThroughNetExchangeDifferencesIntangibleAssets,''))) as 'GrossIncreaseDecreaseThroughNetExchangeDifferencesIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossOtherAdjustmentsIntangibleAssetsOthers,''))) as 'GrossOtherAdjustmentsIntangibleAssetsOthers'," & _
                        " Sum(Convert(float,Isnull(GrossOtherAdjustmentsIntangibleAssets,''))) as 'GrossOtherAdjustmentsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossChangesInIntangibleAssets,''))) as 'GrossChangesInIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull([GrossIntangibleAssets-Closing],''))) as 'GrossIntangibleAssets-Closing'," & _
            " Sum(Convert(float,Isnull([AmortIntangibleAssets-Opening],''))) as 'AmortIntangibleAssets-Opening'," & _
                        " Sum(Convert(float,Isnull(AmortAmortizationIntangibleAssets,''))) as 'AmortAmortizationIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets,''))) as 'AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets,''))) as 'AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortRevaluationIncreaseDecreaseIntangibleAssets,''))) as 'AmortRevaluationIncreaseDecreaseIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortDisposalsIntangibleAssetsThroughDemergers,''))) as 'AmortDisposalsIntangibleAssetsThroughDemergers'," & _
                        " Sum(Convert(float,Isnull(AmortDisposalsIntangibleAssetsOthers,''))) as 'AmortDisposalsIntangibleAssetsOthers'," & _
                        " Sum(Convert(float,Isnull(AmortDisposalsIntangibleAssets,''))) as 'AmortDisposalsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortRetirementsOfIntangibleAssets,''))) as 'AmortRetirementsOfIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortIncreaseDecreaseThroughNetExchangeDifferencesIntangibleAssets,''))) as 'AmortIncreaseDecreaseThroughNetExchangeDifferencesIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortOtherAdjustmentsIntangibleAssetsOthers,''))) as 'AmortOtherAdjustmentsIntangibleAssetsOthers'," & _
                        " Sum(Convert(float,Isnull(AmortOtherAdjustmentsIntangibleAssets,''))) as 'AmortOtherAdjustmentsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortChangesInIntangibleAssets,''))) as 'AmortChangesInIntangibleAssets'," & _
            " Sum(Convert(float,Isnull([AmortIntangibleAssets-Closing],''))) as 'AmortIntangibleAssets-Closing'," & _
            " Sum(Convert(float,Isnull([NetCarrying-Opening],''))) as 'NetCarrying-Opening'," & _
            " Sum(Convert(float,Isnull([NetCarrying-Closing],''))) as 'NetCarrying-Closing'" & _
            " From [Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12]" & _
            " Where(CompanyID = " & intCompanyID.ToString & ") And ReportType = " & intNatureOfReport.ToString & " And YearDetail = @YearDetail And FY = @FY Group By MemberName"
        ElseIf blnSummation Then
            ' This returns one row per class and sub-class pair. SubMember is the class column
            ' itself, so the class axis takes its member from the data.
            StrSql = "Select CompanyTotalIntangibleAssetsMember,CompanyTotalIntangibleAssetsMember as SubMember,MemberName," & _
                        " Sum(Convert(float,Isnull([GrossIntangibleAssets-Opening],''))) as 'GrossIntangibleAssets-Opening', " & _
                        " Sum(Convert(float,Isnull(GrossAdditionsThroughInternalDevelopment,''))) as 'GrossAdditionsThroughInternalDevelopment'," & _
                        " Sum(Convert(float,Isnull(GrossAdditionsOtherThanThroughBusinessCombinationsIntangibleAssets,''))) as 'GrossAdditionsOtherThanThroughBusinessCombinationsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossAcquisitionsThroughBusinessCombinationsIntangibleAssets,''))) as 'GrossAcquisitionsThroughBusinessCombinationsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossAdditionsToIntangibleAssets,''))) as 'GrossAdditionsToIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossRevaluationIncreaseDecreaseIntangibleAssets,''))) as 'GrossRevaluationIncreaseDecreaseIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossDisposalsIntangibleAssetsThroughDemergers,''))) as 'GrossDisposalsIntangibleAssetsThroughDemergers'," & _
                        " Sum(Convert(float,Isnull(GrossDisposalsIntangibleAssetsOthers,''))) as 'GrossDisposalsIntangibleAssetsOthers'," & _
                        " Sum(Convert(float,Isnull(GrossDisposalsIntangibleAssets,''))) as 'GrossDisposalsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossRetirementsOfIntangibleAssets,''))) as 'GrossRetirementsOfIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossIncreaseDecreaseThroughNetExchangeDifferencesIntangibleAssets,''))) as 'GrossIncreaseDecreaseThroughNetExchangeDifferencesIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossOtherAdjustmentsIntangibleAssetsOthers,''))) as 'GrossOtherAdjustmentsIntangibleAssetsOthers'," & _
                        " Sum(Convert(float,Isnull(GrossOtherAdjustmentsIntangibleAssets,''))) as 'GrossOtherAdjustmentsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossChangesInIntangibleAssets,''))) as 'GrossChangesInIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull([GrossIntangibleAssets-Closing],''))) as 'GrossIntangibleAssets-Closing'," & _
            " Sum(Convert(float,Isnull([AmortIntangibleAssets-Opening],''))) as 'AmortIntangibleAssets-Opening'," & _
                        " Sum(Convert(float,Isnull(AmortAmortizationIntangibleAssets,''))) as 'AmortAmortizationIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets,''))) as 'AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets,''))) as 'AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortRevaluationIncreaseDecreaseIntangibleAssets,''))) as 'AmortRevaluationIncreaseDecreaseIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortDisposalsIntangibleAssetsThroughDemergers,''))) as 'AmortDisposalsIntangibleAssetsThroughDemergers'," & _
                        " Sum(Convert(float,Isnull(AmortDisposalsIntangibleAssetsOthers,''))) as 'AmortDisposalsIntangibleAssetsOthers'," & _
                        " Sum(Convert(float,Isnull(AmortDisposalsIntangibleAssets,''))) as 'AmortDisposalsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortRetirementsOfIntangibleAssets,''))) as 'AmortRetirementsOfIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortIncreaseDecreaseThroughNetExchangeDifferencesIntangibleAssets,''))) as 'AmortIncreaseDecreaseThroughNetExchangeDifferencesIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortOtherAdjustmentsIntangibleAssetsOthers,''))) as 'AmortOtherAdjustmentsIntangibleAssetsOthers'," & _
                        " Sum(Convert(float,Isnull(AmortOtherAdjustmentsIntangibleAssets,''))) as 'AmortOtherAdjustmentsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortChangesInIntangibleAssets,''))) as 'AmortChangesInIntangibleAssets'," & _
            " Sum(Convert(float,Isnull([AmortIntangibleAssets-Closing],''))) as 'AmortIntangibleAssets-Closing'," & _
            " Sum(Convert(float,Isnull([NetCarrying-Opening],''))) as 'NetCarrying-Opening'," & _
            " Sum(Convert(float,Isnull([NetCarrying-Closing],''))) as 'NetCarrying-Closing'" & _
            " From [Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12]" & _
            " Where(CompanyID = " & intCompanyID.ToString & ") And ReportType = " & intNatureOfReport.ToString & " And YearDetail = @YearDetail And FY = @FY Group By CompanyTotalIntangibleAssetsMember,MemberName"

            ' The columns and grouping match StrSql in this branch, but there is no YearDetail
            ' filter. Each class and sub-class pair is therefore summed over the rows of every
            ' year detail within the FY. Only @FY is bound to this text, further down.
            cmdTxt = "Select CompanyTotalIntangibleAssetsMember,CompanyTotalIntangibleAssetsMember as SubMember,MemberName," & _
                        " Sum(Convert(float,Isnull([GrossIntangibleAssets-Opening],''))) as 'GrossIntangibleAssets-Opening', " & _
                        " Sum(Convert(float,Isnull(GrossAdditionsThroughInternalDevelopment,''))) as 'GrossAdditionsThroughInternalDevelopment'," & _
                        " Sum(Convert(float,Isnull(GrossAdditionsOtherThanThroughBusinessCombinationsIntangibleAssets,''))) as 'GrossAdditionsOtherThanThroughBusinessCombinationsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossAcquisitionsThroughBusinessCombinationsIntangibleAssets,''))) as 'GrossAcquisitionsThroughBusinessCombinationsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossAdditionsToIntangibleAssets,''))) as 'GrossAdditionsToIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossRevaluationIncreaseDecreaseIntangibleAssets,''))) as 'GrossRevaluationIncreaseDecreaseIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossDisposalsIntangibleAssetsThroughDemergers,''))) as 'GrossDisposalsIntangibleAssetsThroughDemergers'," & _
                        " Sum(Convert(float,Isnull(GrossDisposalsIntangibleAssetsOthers,''))) as 'GrossDisposalsIntangibleAssetsOthers'," & _
                        " Sum(Convert(float,Isnull(GrossDisposalsIntangibleAssets,''))) as 'GrossDisposalsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossRetirementsOfIntangibleAssets,''))) as 'GrossRetirementsOfIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossIncreaseDecreaseThroughNetExchangeDifferencesIntangibleAssets,''))) as 'GrossIncreaseDecreaseThroughNetExchangeDifferencesIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossOtherAdjustmentsIntangibleAssetsOthers,''))) as 'GrossOtherAdjustmentsIntangibleAssetsOthers'," & _
                        " Sum(Convert(float,Isnull(GrossOtherAdjustmentsIntangibleAssets,''))) as 'GrossOtherAdjustmentsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(GrossChangesInIntangibleAssets,''))) as 'GrossChangesInIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull([GrossIntangibleAssets-Closing],''))) as 'GrossIntangibleAssets-Closing'," & _
            " Sum(Convert(float,Isnull([AmortIntangibleAssets-Opening],''))) as 'AmortIntangibleAssets-Opening'," & _
                        " Sum(Convert(float,Isnull(AmortAmortizationIntangibleAssets,''))) as 'AmortAmortizationIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets,''))) as 'AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets,''))) as 'AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortRevaluationIncreaseDecreaseIntangibleAssets,''))) as 'AmortRevaluationIncreaseDecreaseIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortDisposalsIntangibleAssetsThroughDemergers,''))) as 'AmortDisposalsIntangibleAssetsThroughDemergers'," & _
                        " Sum(Convert(float,Isnull(AmortDisposalsIntangibleAssetsOthers,''))) as 'AmortDisposalsIntangibleAssetsOthers'," & _
                        " Sum(Convert(float,Isnull(AmortDisposalsIntangibleAssets,''))) as 'AmortDisposalsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortRetirementsOfIntangibleAssets,''))) as 'AmortRetirementsOfIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortIncreaseDecreaseThroughNetExchangeDifferencesIntangibleAssets,''))) as 'AmortIncreaseDecreaseThroughNetExchangeDifferencesIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortOtherAdjustmentsIntangibleAssetsOthers,''))) as 'AmortOtherAdjustmentsIntangibleAssetsOthers'," & _
                        " Sum(Convert(float,Isnull(AmortOtherAdjustmentsIntangibleAssets,''))) as 'AmortOtherAdjustmentsIntangibleAssets'," & _
                        " Sum(Convert(float,Isnull(AmortChangesInIntangibleAssets,''))) as 'AmortChangesInIntangibleAssets'," & _
            " Sum(Convert(float,Isnull([AmortIntangibleAssets-Closing],''))) as 'AmortIntangibleAssets-Closing'," & _
            " Sum(Convert(float,Isnull([NetCarrying-Opening],''))) as 'NetCarrying-Opening'," & _
            " Sum(Convert(float,Isnull([NetCarrying-Closing],''))) as 'NetCarrying-Closing'" & _
            " From [Notes - Intangible assets - DisclosureOfIntangibleAssetsFY12]" & _
            " Where(CompanyID = " & intCompanyID.ToString & ") And ReportType = " & intNatureOfReport.ToString & " And FY = @FY Group By CompanyTotalIntangibleAssetsMember,MemberName"
        Else
            ' Any "]" in the table name is doubled so the whole name stays one bracketed
            ' identifier. Rows come back in ID order, which is the order their facts are written.
            StrSql = "Select * From [" & Replace(strTableName, "]", "]]") & "] Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString() _
                         & " And YearDetail = @YearDetail Order by ID"
        End If

        ' Company ID and report type are joined into the text as numbers, while YearDetail and FY
        ' are bound as parameters. Every StrSql shape above uses both placeholders, so both
        ' parameters are added here whatever the mode. Because the connection is already open,
        ' Fill uses it without opening or closing it.
        sqlAdp = New SqlClient.SqlDataAdapter(StrSql, cnTpXBRL)
        ' A Nothing argument is replaced by an empty string, which then matches only rows whose
        ' YearDetail is empty.
        sqlAdp.SelectCommand.Parameters.AddWithValue("@YearDetail", If(strYearDetail, ""))
        ' strFY is the form-level financial year. Further down, the current-year pass is
        ' recognised by strYearDetail being equal to it, and that test triggers the first-year
        ' rule that drops opening balances.
        sqlAdp.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        ' The table is stored under the literal name "strTableName", not under the parameter's
        ' value. The next line reads it back by the same literal.
        sqlAdp.Fill(dsData, "strTableName")
        ' In the three summed modes the column names come from the aliases, so the column loop
        ' sees the same Gross, Amort and NetCarrying names that a raw table carries. Raw tables
        ' also bring ID, CompanyID, FY, ReportType and YearDetail columns. Those drop out at the
        ' taxonomy lookup unless an element happens to share the name.
        dtData = dsData.Tables("strTableName")

        ' cmdTxt stays Nothing unless the summation branch set it. VB's = treats Nothing as equal
        ' to an empty string, so the other modes take this empty branch.
        If cmdTxt = "" Then

        Else
            ' This query binds only @FY, because its text filters on FY and not on YearDetail.
            sqlAdpData = New SqlClient.SqlDataAdapter(cmdTxt, cnTpXBRL)
            sqlAdpData.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
            ' The same literal table name is used as in the main fill, but in a separate dataset,
            ' so the two results stay apart and neither fill overwrites the other.
            sqlAdpData.Fill(dsAXIS, "strTableName")
            dtAxis = dsAXIS.Tables("strTableName")
        End If

        Dim i As Integer, J As Integer
        ' prefix is the namespace prefix from the taxonomy row of the current element. It is
        ' joined to the element name with a colon to form the tag.
        Dim prefix As String
        ' In the carrying-amount view, ElementValue1 holds the gross side and ElementValue2 the
        ' amortisation side; the fact value is their difference. Both are Doubles, so the float
        ' sums from SQL carry through without truncation.
        Dim ElementValue1 As Double, ElementValue2 As Double
        ' contRef is the context id written on the fact. It is also the key stored in
        ' dtElementTaging, so the duplicate guard and the previous-year shortcut compare against
        ' exactly this text.
        Dim contRef As String
        ' str31stMarchIncluded is handed to each axis-building context call and then appended to
        ' contRef. The suffix of the fact's id is therefore whatever the variable holds after that
        ' call returns.
        Dim str31stMarchIncluded As String
        ' strMemberECM, strAxesECM, strAbstract and strExtend are the axis names and members
        ' passed to the context calls. strSubMemberECM is the cleaned SubMember value used by the
        ' class filters, and strPrefixECM is the taxonomy prefix read for the class axis.
        Dim strMemberECM As String, strAxesECM, strSubMemberECM As String, strAbstract As String, dblElementValue As Double, strPrefixECM As String
        ' Element is the taxonomy name derived from strColumnName by removing a period suffix and
        ' then a Gross or Amort prefix. strColumnName keeps the cleaned column name for reading
        ' values.
        Dim Element As String, strColumnName As String
        ' web is created only on the fallback path, where a disclosure is rendered through a
        ' hidden browser to obtain its HTML.
        Dim web As System.Windows.Forms.WebBrowser


        ' Element starts empty. Each column clears it again before deriving its own name, so no
        ' name carries over from a skipped column.
        Element = ""

        ' These starting values are the same ones TaggingRow restores for each row, so the first
        ' row and every later row begin from identical axis names.
        strMemberECM = "ClassesOfIntangibleAssetsAxis"
        ' dtTaxonomy must contain ClassesOfIntangibleAssetsAxis. Otherwise index 0 fails and the
        ' method ends through Err_Handler before any fact is written.
        strPrefixECM = dtTaxonomy.Select("ElementName='ClassesOfIntangibleAssetsAxis'")(0)("Prefix")
        ' This is the sub-class axis. In parent-summation mode the row-level shift moves it into
        ' strMemberECM.
        strAbstract = "SubClassesOfIntangibleAssetsAxis"
        Dim strAbstractMember As String
        ' This is the carrying-amount axis. In the views that add it, its member is
        ' strMemberDetails, for example GrossCarryingAmountMember.
        strAbstractMember = "CarryingAmountAccumulatedAmortizationAndImpairmentAndGrossCarryingAmountAxis"
        ' strExtend holds the member that pairs with strAbstract in the context calls. It is set
        ' per row in every mode except all-member.
        Dim strExtend As String
        str31stMarchIncluded = ""

        ' An empty result means this loop does not run, and the method writes nothing. The
        ' all-member query has no Group By, so it yields one row even when no data matches.
        For J = 0 To dtData.Rows.Count - 1
            ' This is cleared for every row before it reaches the context builders and is appended
            ' to contRef.
            str31stMarchIncluded = ""
            ' Only rows whose MemberName ends in "Member" are written; any other row produces
            ' nothing.
            If dtData.Rows(J)("MemberName").EndsWith("Member") Then
                ' Previous-year shortcut. Each branch searches dtElementTaging for an
                ' IntangibleAssets record under a fixed id built from the year and the row's
                ' members. On a match it jumps straight to TaggingRow, past the value filters, so
                ' comparatives are kept for classes already reported.
                If Not blnAllMember Then
                    If blnParentSummation Then
                        ' In the previous-year pass, a class that already has a current-year
                        ' IntangibleAssets fact goes straight to tagging. Its comparative figures
                        ' are then written even when they are all zero. The context id is matched
                        ' as fixed text, so only ids of exactly this form are found.
                        If strYearDetail = strPreviousYear And dtElementTaging.Select("ElementName ='IntangibleAssets' And ContextRefence = 'I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-Intangible-" & dtData.Rows(J)("MemberName").ToString & "-GrossCarryingAmountMember'").Length > 0 Then
                            ' The jump skips the OtherTagging checks and the positivity test. The
                            ' condition-column and class exclusions after TaggingRow still apply.
                            ' Example: a previous year detail ending in 2014 with MemberName
                            ' GoodwillMember searches for
                            ' I2014-Intangible-GoodwillMember-GrossCarryingAmountMember.
                            GoTo TaggingRow
                        Else
                            ' Without a match, parent mode jumps to OtherTagging, the same label
                            ' it would reach by falling through. From there the usual value tests
                            ' decide.
                            GoTo OtherTagging
                        End If
                    Else
                        ' In summation and raw modes the id names SubMember and then MemberName.
                        ' For class X and sub-class Y the id is
                        ' I2014-Intangible-X-Y-GrossCarryingAmountMember when the year detail ends
                        ' in 2014. Without a match, control falls through to OtherTagging.
                        If strYearDetail = strPreviousYear And dtElementTaging.Select("ElementName ='IntangibleAssets' And ContextRefence = 'I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-Intangible-" & dtData.Rows(J)("SubMember").ToString & "-" & dtData.Rows(J)("MemberName").ToString & "-GrossCarryingAmountMember'").Length > 0 Then
                            GoTo TaggingRow
                        End If
                    End If
                Else
                    ' The all-member search uses the bare id, "I" plus the year. That is the same
                    ' form contRef takes for a company-wide carrying-amount instant fact, which
                    ' has no axes.
                    If blnAllMember Then
                        If strYearDetail = strPreviousYear And dtElementTaging.Select("ElementName ='IntangibleAssets' And ContextRefence = 'I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "'").Length > 0 Then
                            GoTo TaggingRow
                        End If
                    End If
                End If

' Control reaches this label by falling through from the shortcut tests, or by the parent-mode
' jump when no earlier IntangibleAssets fact matched.
OtherTagging:
                ' In raw-row mode, a non-empty opening gross value is enough to tag the row, even
                ' when that value is zero.
                If Not blnAllMember And Not blnParentSummation And Not blnSummation Then
                    If IIf(IsDBNull(dtData.Rows(J)("GrossIntangibleAssets-Opening")), "", dtData.Rows(J)("GrossIntangibleAssets-Opening")).ToString <> "" Or Val(IIf(IsDBNull(dtData.Rows(J)("NetCarrying-Opening")), 0, dtData.Rows(J)("NetCarrying-Opening"))) > 0 Or Val(IIf(IsDBNull(dtData.Rows(J)("NetCarrying-Closing")), 0, dtData.Rows(J)("NetCarrying-Closing"))) > 0 Or Val(IIf(IsDBNull(dtData.Rows(J)("GrossIntangibleAssets-Opening")), 0, dtData.Rows(J)("GrossIntangibleAssets-Opening"))) > 0 Or Val(IIf(IsDBNull(dtData.Rows(J)("GrossIntangibleAssets-Closing")), 0, dtData.Rows(J)("GrossIntangibleAssets-Closing"))) > 0 Or Val(IIf(IsDBNull(dtData.Rows(J)("AmortIntangibleAssets-Opening")), 0, dtData.Rows(J)("AmortIntangibleAssets-Opening"))) > 0 Or Val(IIf(IsDBNull(dtData.Rows(J)("AmortIntangibleAssets-Closing")), 0, dtData.Rows(J)("AmortIntangibleAssets-Closing"))) > 0 Then
                        ' A tagged raw row bypasses the six-total test that follows. Raw tables
                        ' must carry all six named total columns; reading a missing one raises an
                        ' error and the handler ends the method.
                        GoTo TaggingRow
                    End If

                End If
                ' In every mode, a row is kept only if at least one of the six opening or closing
                ' totals is strictly positive. Example: opening net 0, closing net -5 and empty
                ' gross and amortisation totals mean the row is skipped.
                If Val(IIf(IsDBNull(dtData.Rows(J)("NetCarrying-Opening")), 0, dtData.Rows(J)("NetCarrying-Opening"))) > 0 Or Val(IIf(IsDBNull(dtData.Rows(J)("NetCarrying-Closing")), 0, dtData.Rows(J)("NetCarrying-Closing"))) > 0 Or Val(IIf(IsDBNull(dtData.Rows(J)("GrossIntangibleAssets-Opening")), 0, dtData.Rows(J)("GrossIntangibleAssets-Opening"))) > 0 Or Val(IIf(IsDBNull(dtData.Rows(J)("GrossIntangibleAssets-Closing")), 0, dtData.Rows(J)("GrossIntangibleAssets-Closing"))) > 0 Or Val(IIf(IsDBNull(dtData.Rows(J)("AmortIntangibleAssets-Opening")), 0, dtData.Rows(J)("AmortIntangibleAssets-Opening"))) > 0 Or Val(IIf(IsDBNull(dtData.Rows(J)("AmortIntangibleAssets-Closing")), 0, dtData.Rows(J)("AmortIntangibleAssets-Closing"))) > 0 Then
                Else
                    ' Continue For moves to the next row. An all-member row over no matching data
                    ' ends here, because its null sums read as 0, unless the previous-year
                    ' shortcut jumped past this test.
                    Continue For
                End If

' Three routes meet here: the shortcut jumps, the raw-row jump, and rows that passed the
' positivity test.
TaggingRow:

                ' The axis names are reset for every row because the parent-summation block below
                ' overwrites them. Without the reset, the second row would start from the shifted
                ' names.
                strMemberECM = "ClassesOfIntangibleAssetsAxis"
                strAbstract = "SubClassesOfIntangibleAssetsAxis"
                strAbstractMember = "CarryingAmountAccumulatedAmortizationAndImpairmentAndGrossCarryingAmountAxis"
                ' Asterisks and surrounding spaces are removed, so "*GoodwillMember " becomes
                ' "GoodwillMember".
                strSubMemberECM = dtData.Rows(J)("SubMember")
                strSubMemberECM = strSubMemberECM.Replace("*", "").Trim
                ' In all-member mode, strAxesECM and strExtend are not set. None of the all-member
                ' context calls pass them.
                If Not blnAllMember Then
                    ' In summation mode the class member comes from the class column, through the
                    ' SubMember alias, and the sub-class member from MemberName. In raw mode both
                    ' come from the table's own SubMember and MemberName columns.
                    strAxesECM = strSubMemberECM
                    strExtend = dtData.Rows(J)("MemberName")
                End If

                ' Parent totals move everything one axis down. The sub-class axis carries
                ' MemberName, and the carrying-amount axis carries strMemberDetails.
                If blnParentSummation Then
                    ' The assignments must stay in this order, because strAxesECM copies strExtend
                    ' before strExtend is overwritten. Example: a parent row with GoodwillMember
                    ' in the gross view ends with the sub-class axis holding GoodwillMember and
                    ' the carrying-amount axis holding GrossCarryingAmountMember.
                    strMemberECM = strAbstract
                    strAxesECM = strExtend
                    strAbstract = strAbstractMember
                    strExtend = strMemberDetails
                End If
                ' When a condition column is given, a row whose value there is null or empty is
                ' skipped as a whole.
                If strConitionElement <> "" Then
                    ' The condition column is read by name from the current row.
                    ' strConitionElement must therefore name a column of the query result; an
                    ' unknown name raises an error and the handler ends the method.
                    If IIf(IsDBNull(dtData.Rows(J)(strConitionElement)), "", dtData.Rows(J)(strConitionElement)) <> "" Then
                    Else
                        Continue For
                    End If
                End If

                ' Totals for these three classes are never written in either summation mode; only
                ' raw rows carry them.
                If (blnSummation Or blnParentSummation) And strSubMemberECM = "ComputerSoftwareMember" Then
                    ' This Continue For moves to the next row, not the next column, because the
                    ' column loop has not started yet.
                    Continue For
                End If
                If (blnSummation Or blnParentSummation) And strSubMemberECM = "MastheadsAndPublishingTitlesMember" Then
                    Continue For
                End If
                If (blnSummation Or blnParentSummation) And strSubMemberECM = "MiningRightsMember" Then
                    Continue For
                End If

                ' Columns are visited in the query's column order, which is the order in which a
                ' row's facts are written. MemberName and SubMember are visited too, and drop out
                ' at the taxonomy lookup unless an element shares the name.
                For I = 0 To dtData.Columns.Count - 1
                    ' The flag is reset for each column and decides alone whether this column
                    ' becomes a fact.
                    blnRowTagged = False

                    Element = ""

                    strColumnName = dtData.Columns(I).ColumnName
                    ' The cleaned name drives every filter, the element derivation and every value
                    ' read below. The derived element name therefore depends only on the text left
                    ' after the asterisks are removed.
                    strColumnName = strColumnName.Replace("*", "").Trim

                    ' The carrying-amount view keeps Gross columns but only the three
                    ' profit-and-loss Amort columns. The gross view drops every Amort column, and
                    ' the amortisation view drops every Gross column. Columns with neither prefix
                    ' pass to the element lookup in every view.
                    Select Case strMemberDetails
                        Case "CarryingAmountMember"
                            If strColumnName.StartsWith("Amort") Then
                                ' The three kept Amort columns are period movements. The Amort
                                ' balance columns are skipped here because the net value is
                                ' computed from their Gross twin. Example:
                                ' AmortIntangibleAssets-Opening is skipped, and
                                ' GrossIntangibleAssets-Opening later subtracts it.
                                If strColumnName = "AmortAmortizationIntangibleAssets" Or strColumnName = "AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Or strColumnName = "AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Then
                                Else
                                    Continue For
                                End If
                            End If
                        ' The gross view keeps every Gross column, plus columns with neither
                        ' prefix such as NetCarrying-Opening.
                        Case "GrossCarryingAmountMember"
                            If strColumnName.StartsWith("Amort") Then
                                Continue For
                            End If

                        ' The amortisation view keeps every Amort column, including the balances,
                        ' and columns with neither prefix.
                        Case "AccumulatedAmortizationAndImpairmentMember"

                            If strColumnName.StartsWith("Gross") Then
                                Continue For
                            End If
                    End Select

                    ' The previous-year pass writes no closing balances.
                    If strColumnName.EndsWith("-Closing") And strYearDetail = strPreviousYear Then
                        ' Opening columns still pass in the previous-year pass. They become
                        ' instant facts dated at the year before strYearDetail.
                        Continue For
                    End If

                    ' The suffix lengths are 8 for "-Opening" and "-Closing", 16 for "-Brought
                    ' Forward" and 25 for "-Carried to Balance Sheet". Example:
                    ' GrossIntangibleAssets-Closing becomes GrossIntangibleAssets, and then
                    ' IntangibleAssets after the prefix is stripped below.
                    If strColumnName.EndsWith("-Opening") Then
                        Element = strColumnName.Substring(0, strColumnName.Length - 8)
                    ElseIf strColumnName.EndsWith("-Closing") Then
                        Element = strColumnName.Substring(0, strColumnName.Length - 8)
                    ElseIf strColumnName.EndsWith("-Brought Forward") Then
                        ' The summed queries produce no "-Brought Forward" or "-Carried to Balance
                        ' Sheet" columns, so these two suffix cases can only match raw tables.
                        Element = strColumnName.Substring(0, strColumnName.Length - 16)
                    ElseIf strColumnName.EndsWith("-Carried to Balance Sheet") Then
                        Element = strColumnName.Substring(0, strColumnName.Length - 25)
                    Else
                        ' A column without a known suffix keeps its full name up to the prefix
                        ' step. Example: GrossAdditionsToIntangibleAssets becomes
                        ' AdditionsToIntangibleAssets.
                        Element = strColumnName
                    End If
                    ' "Gross" is removed with Replace, which strips every occurrence. "Amort" is
                    ' cut as the first five characters only, because a Replace would also eat the
                    ' start of "Amortization". Example: AmortAmortizationIntangibleAssets becomes
                    ' AmortizationIntangibleAssets.
                    If Element.StartsWith("Gross") Then : Element = Element.Replace("Gross", "") : End If
                    If Element.StartsWith("Amort") Then : Element = Element.Substring(5) : End If

                    ' In a first-year filing, the current-year pass writes no opening balances.
                    If strColumnName.EndsWith("-Opening") And strYearDetail = strFY And chkFirstYearOfFiling.Checked = True Then
                        ' Continue For skips only this column; the closing and movement columns of
                        ' the row are still written. The rule compares strYearDetail with strFY,
                        ' so the previous-year pass keeps its opening balances.
                        Continue For
                    End If

                    ' Length serves as the condition: any non-zero count means the element exists.
                    ' Columns whose derived name is not a taxonomy element are skipped.
                    If dtTaxonomy.Select("ElementName ='" & Element & "'").Length Then
                    Else
                        ' Example: NetCarrying-Opening gives the element NetCarrying, which
                        ' produces facts only if dtTaxonomy contains an element of exactly that
                        ' name.
                        Continue For
                    End If

                    ' The first matching taxonomy row supplies the prefix. The same selection is
                    ' repeated for Abstract, DataType and PeriodType below, so all four values
                    ' come from one row.
                    prefix = dtTaxonomy.Select("ElementName='" & Element & "'")(0)("Prefix")
                    ' Abstract elements never produce a fact.
                    If dtTaxonomy.Select("ElementName='" & Element & "'")(0)("Abstract") <> "true" Then
                        ' Mandatory elements are tagged whatever their value, including zero.
                        If dtMandatory.Select("ElementName='" & Element & "'").Length > 0 Then
                            blnRowTagged = True
                        End If

                        ' Only elements not already marked mandatory get the value test. The
                        ' taxonomy DataType text decides between the numeric rule and the text
                        ' rule.
                        If blnRowTagged = False Then
                            Select Case dtTaxonomy.Select("ElementName='" & Element & "'")(0)("DataType")
                                ' Numeric elements are tagged only when their value is non-zero
                                ' after rounding.
                                Case "xbrli:monetaryItemType", "num:perShareItemType", "xbrli:sharesItemType", "num:percentItemType", "xbrli:decimalItemType", "xbrli:pureItemType"

                                    ' The net carrying amount is the Gross column minus its Amort
                                    ' twin, found by swapping "Gross" for "Amort" in the column
                                    ' name. Example: GrossIntangibleAssets-Opening 1000 and
                                    ' AmortIntangibleAssets-Opening 300 give 700. The four
                                    ' addition columns have no Amort counterpart and count 0
                                    ' against them. The three Amort profit-and-loss columns take 0
                                    ' on the Gross side, so an amortisation of 50 becomes -50.
                                    ' Every other Gross column that reaches here needs an Amort
                                    ' twin in dtData; a missing one raises an error and the method
                                    ' ends through Err_Handler.
                                    Select Case strMemberDetails
                                        Case "CarryingAmountMember"
                                            If strColumnName = "AmortAmortizationIntangibleAssets" Or strColumnName = "AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Or strColumnName = "AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Then
                                                ElementValue1 = 0
                                            Else
                                                ElementValue1 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName)))
                                            End If
                                            If strColumnName = "GrossAdditionsThroughInternalDevelopment" Or strColumnName = "GrossAdditionsOtherThanThroughBusinessCombinationsIntangibleAssets" Or strColumnName = "GrossAcquisitionsThroughBusinessCombinationsIntangibleAssets" Or strColumnName = "GrossAdditionsToIntangibleAssets" Then
                                                ElementValue2 = 0
                                            ElseIf strColumnName = "AmortAmortizationIntangibleAssets" Or strColumnName = "AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Or strColumnName = "AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Then
                                                ElementValue2 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName)))
                                            Else
                                                ElementValue2 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName.Replace("Gross", "Amort"))), 0, dtData.Rows(J)(strColumnName.Replace("Gross", "Amort"))))
                                            End If
                                            ' Examples: GrossAdditionsToIntangibleAssets 200 gives
                                            ' 200 - 0 = 200. GrossDisposalsIntangibleAssets 80
                                            ' with AmortDisposalsIntangibleAssets 30 gives 80 - 30
                                            ' = 50, so the disposal is tagged.
                                            dblElementValue = ElementValue1 - ElementValue2

                                        Case "GrossCarryingAmountMember"
                                            ' The gross and amortisation views test the column
                                            ' exactly as stored, with no subtraction; a null cell
                                            ' counts as 0.
                                            dblElementValue = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName)))

                                        Case "AccumulatedAmortizationAndImpairmentMember"
                                            dblElementValue = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName)))


                                    End Select

                                    ' Only the test value is rounded, not the value written.
                                    ' Math.Round rounds half to even, so 0.5 becomes 0 and is not
                                    ' tagged, while 1.5 becomes 2 and is tagged.
                                    If Math.Round(dblElementValue) <> 0 Then : blnRowTagged = True : End If

                                ' Non-numeric elements are always tagged, except
                                ' NatureOfOtherIntangibleAssets, which needs a non-empty value.
                                Case Else
                                    ' This element is tested on its text instead of being tagged
                                    ' unconditionally. A null or empty cell leaves the flag false
                                    ' at this point.
                                    If Element = "NatureOfOtherIntangibleAssets" Then
                                        If IIf(IsDBNull(dtData.Rows(J)(strColumnName)), "", dtData.Rows(J)(strColumnName)) <> "" Then : blnRowTagged = True : End If
                                    Else
                                        ' Other non-numeric types are tagged even when the cell is
                                        ' empty. A text block with blank content then leaves an
                                        ' empty element, and other text types write an empty
                                        ' string.
                                        blnRowTagged = True
                                    End If

                            End Select
                        End If

                        ' These movement elements are tagged even when zero, overriding the value
                        ' test above.
                        Select Case Element
                            ' IntangibleAssets is the element derived from the opening and closing
                            ' balance columns, so zero balances are still written. The forcing
                            ' applies in whichever view reached this point. Example: a zero
                            ' AdditionsToIntangibleAssets in the gross view is tagged.
                            Case "IntangibleAssets", "AdditionsThroughInternalDevelopment", "AdditionsOtherThanThroughBusinessCombinationsIntangibleAssets", "AcquisitionsThroughBusinessCombinationsIntangibleAssets", "AdditionsToIntangibleAssets", "AmortizationIntangibleAssets", "ImpairmentLossRecognisedInProfitOrLossIntangibleAssets", "ReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets", "DisposalsIntangibleAssetsThroughDemergers", "DisposalsIntangibleAssetsOthers", "DisposalsIntangibleAssets", "OtherAdjustmentsIntangibleAssetsOthers", "OtherAdjustmentsIntangibleAssets", "ChangesInIntangibleAssets"
                                blnRowTagged = True
                            Case "IncreaseDecreaseThroughNetExchangeDifferencesIntangibleAssets", "RevaluationIncreaseDecreaseIntangibleAssets"
                                ' Exchange differences and revaluation are forced only outside the
                                ' accumulated-amortisation view; there they still depend on a
                                ' non-zero value.
                                If strMemberDetails <> "AccumulatedAmortizationAndImpairmentMember" Then
                                    ' In the accumulated amortisation view, a zero revaluation or
                                    ' exchange-difference figure stays untagged unless an earlier
                                    ' rule set the flag.
                                    blnRowTagged = True
                                End If
                        End Select

                        ' Amortisation is always tagged for the listed classes.
                        Select Case strSubMemberECM
                            ' OtherIntangibleAssetsMember appears in both Case lists. Select Case
                            ' takes the first match, and both branches set the flag for
                            ' amortisation in the same way.
                            Case "GoodwillMember", "BrandsAndTradeMarksMember", "ComputerSoftwareMember", "MastheadsAndPublishingTitlesMember", "MiningRightsMember", "CopyrightsPatentsAndOtherOperatingRightsMember", "RecipesFormulaeModelsDesignsAndPrototypesMember", "LicensesAndFranchiseMember", "OtherIntangibleAssetsMember"
                                If Element = "AmortizationIntangibleAssets" Then
                                    blnRowTagged = True
                                End If
                            ' KnowhowMember, CommercialContractualRightsMember and
                            ' OtherIntangibleAssetsOthersMember get the same forced amortisation
                            ' fact as the classes above.
                            Case "OtherIntangibleAssetsMember", "KnowhowMember", "CommercialContractualRightsMember", "OtherIntangibleAssetsOthersMember"
                                If Element = "AmortizationIntangibleAssets" Then
                                    blnRowTagged = True
                                End If
                        End Select

                        ' This runs after the forcing rules so it has the final say for this
                        ' element. Only OtherIntangibleAssetsOthersMember with text may carry it,
                        ' and never in either summation mode.
                        If Element = "NatureOfOtherIntangibleAssets" Then
                            ' Example: OtherIntangibleAssetsOthersMember in raw mode with a text
                            ' description gets a fact. The same text in a summed row, or under any
                            ' other class, gets none.
                            If strSubMemberECM = "OtherIntangibleAssetsOthersMember" Then
                                If IIf(IsDBNull(dtData.Rows(J)(strColumnName)), "", dtData.Rows(J)(strColumnName)) <> "" Then : blnRowTagged = True : End If
                                If blnSummation Or blnParentSummation Then : blnRowTagged = False : End If
                            Else
                                blnRowTagged = False
                            End If
                        End If

                        ' In parent-summation and all-member modes, these three elements are
                        ' tagged even when zero. The rule comes last so nothing above can undo it.
                        If blnParentSummation Or blnAllMember Then
                            Select Case Element
                                Case "AmortizationIntangibleAssets", "AdditionsOtherThanThroughBusinessCombinationsIntangibleAssets", "ChangesInIntangibleAssets"
                                    blnRowTagged = True
                            End Select
                        End If

                        If blnRowTagged Then
                            ' contRef is cleared for each fact, so an id from a previous column
                            ' cannot carry over into this one.
                            contRef = ""
                            ' Duration facts use the last four characters of strYearDetail as the
                            ' year. Example: a year detail ending in "2014" gives "D2014-"
                            ' followed by str31stMarchIncluded.
                            If dtTaxonomy.Select("ElementName='" & Element & "'")(0)("PeriodType") = "duration" Then
                                ' The company-wide carrying amount uses a plain period context
                                ' without axes. Its id is just the letter and year, with no
                                ' suffix.
                                If blnAllMember Then
                                    If strMemberDetails = "CarryingAmountMember" Then
                                        ' The id built here becomes the fact's contextRef and its
                                        ' dtElementTaging key, so it must match the id the context
                                        ' call writes for this period. Example: a year detail
                                        ' ending in 2014 gives D2014.
                                        CreateContextReferenceCYPY("D", Microsoft.VisualBasic.Right(strYearDetail, 4), textWriter)
                                        contRef = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4)
                                    Else
                                        ' The company-wide gross and amortisation views add only
                                        ' the carrying-amount axis, with strMemberDetails as its
                                        ' member.
                                        CreateContextReferenceNew("D", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, str31stMarchIncluded, textWriter, strMemberDetails, strPrefixECM, strAbstractMember, strMemberDetails, "", "", "", "", "", "", False, "Intangible")
                                        ' Example: in the gross view, a year detail ending in 2014
                                        ' gives "D2014-" followed by whatever str31stMarchIncluded
                                        ' holds after the call.
                                        contRef = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & str31stMarchIncluded
                                    End If
                                ElseIf blnSummation And strMemberDetails = "CarryingAmountMember" Then
                                    ' Carrying-amount contexts never add the carrying-amount axis.
                                    ' The other two views add it after the class and sub-class
                                    ' pair.
                                    CreateContextReferenceNew("D", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, str31stMarchIncluded, textWriter, strMemberDetails, strPrefixECM, strMemberECM, strAxesECM, strAbstract, strExtend, "", "", "", "", False, "Intangible")
                                    ' The summation carrying amount uses two pairs: the class axis
                                    ' with the class member, then the sub-class axis with
                                    ' MemberName.
                                    contRef = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & str31stMarchIncluded

                                ElseIf blnParentSummation And strMemberDetails = "CarryingAmountMember" Then
                                    ' The parent carrying amount passes only the sub-class axis
                                    ' and its member.
                                    CreateContextReferenceNew("D", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, str31stMarchIncluded, textWriter, strMemberDetails, strPrefixECM, strMemberECM, strAxesECM, "", "", "", "", "", "", False, "Intangible")
                                    ' After the parent shift, strMemberECM is the sub-class axis
                                    ' and strAxesECM holds MemberName. That pair alone forms the
                                    ' context.
                                    contRef = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & str31stMarchIncluded

                                ElseIf blnParentSummation Then
                                    ' The parent gross and amortisation views use two pairs, both
                                    ' placed by the shift: the sub-class axis with MemberName,
                                    ' then the carrying-amount axis with strMemberDetails.
                                    CreateContextReferenceNew("D", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, str31stMarchIncluded, textWriter, strMemberDetails, strPrefixECM, strMemberECM, strAxesECM, strAbstract, strExtend, "", "", "", "", False, "Intangible")
                                    contRef = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & str31stMarchIncluded

                                ElseIf strMemberDetails = "CarryingAmountMember" Then
                                    ' The raw carrying amount takes the same two pairs as the
                                    ' summation case: the class from SubMember and the sub-class
                                    ' from MemberName.
                                    CreateContextReferenceNew("D", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, str31stMarchIncluded, textWriter, strMemberDetails, strPrefixECM, strMemberECM, strAxesECM, strAbstract, strExtend, "", "", "", "", False, "Intangible")
                                    contRef = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & str31stMarchIncluded

                                Else
                                    ' The raw and summation gross or amortisation views pass three
                                    ' pairs: class, sub-class, and the carrying-amount axis with
                                    ' strMemberDetails.
                                    CreateContextReferenceNew("D", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, str31stMarchIncluded, textWriter, strMemberDetails, strPrefixECM, strMemberECM, strAxesECM, strAbstract, strExtend, strAbstractMember, strMemberDetails, "", "", False, "Intangible")
                                    contRef = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & str31stMarchIncluded
                                End If

                            ElseIf dtTaxonomy.Select("ElementName='" & Element & "'")(0)("PeriodType") = "instant" Then

                                ' Opening and brought-forward balances are instants at the prior
                                ' year end. Example: a year detail ending in "2014" gives "I2013".
                                ' The four-character text is converted to a number before 1 is
                                ' subtracted.
                                If strColumnName.EndsWith("-Opening") Or strColumnName.EndsWith("-Brought Forward") Then
                                    If blnAllMember Then
                                        If strMemberDetails = "CarryingAmountMember" Then
                                            ' If the last four characters of strYearDetail are not
                                            ' numeric, the subtraction fails and Err_Handler ends
                                            ' the method.
                                            CreateContextReferenceCYPY("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString, textWriter)
                                            ' Example: a current-year detail ending in 2015
                                            ' records I2014 here. If a previous-year pass with a
                                            ' detail ending in 2014 runs afterwards, its
                                            ' all-member shortcut finds that id.
                                            contRef = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString
                                        Else
                                            ' The company-wide gross or amortisation opening uses
                                            ' only the carrying-amount axis, dated at the prior
                                            ' year end.
                                            CreateContextReferenceNew("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString, strTableName, str31stMarchIncluded, textWriter, strMemberDetails, strPrefixECM, strAbstractMember, strMemberDetails, "", "", "", "", "", "", False, "Intangible")
                                            contRef = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString & "-" & str31stMarchIncluded
                                        End If
                                    ElseIf blnSummation And strMemberDetails = "CarryingAmountMember" Then
                                        CreateContextReferenceNew("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString, strTableName, str31stMarchIncluded, textWriter, strMemberDetails, strPrefixECM, strMemberECM, strAxesECM, strAbstract, strExtend, "", "", "", "", False, "Intangible")
                                        contRef = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString & "-" & str31stMarchIncluded
                                    ElseIf blnParentSummation And strMemberDetails = "CarryingAmountMember" Then
                                        CreateContextReferenceNew("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString, strTableName, str31stMarchIncluded, textWriter, strMemberDetails, strPrefixECM, strMemberECM, strAxesECM, "", "", "", "", "", "", False, "Intangible")
                                        contRef = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString & "-" & str31stMarchIncluded
                                    ElseIf blnParentSummation Then
                                        ' The axis arguments in these opening branches follow the
                                        ' duration branch pair for pair; only the period letter
                                        ' and the year differ.
                                        CreateContextReferenceNew("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString, strTableName, str31stMarchIncluded, textWriter, strMemberDetails, strPrefixECM, strMemberECM, strAxesECM, strAbstract, strExtend, "", "", "", "", False, "Intangible")
                                        contRef = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString & "-" & str31stMarchIncluded
                                    ElseIf strMemberDetails = "CarryingAmountMember" Then
                                        CreateContextReferenceNew("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString, strTableName, str31stMarchIncluded, textWriter, strMemberDetails, strPrefixECM, strMemberECM, strAxesECM, strAbstract, strExtend, "", "", "", "", False, "Intangible")
                                        contRef = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString & "-" & str31stMarchIncluded
                                    Else
                                        CreateContextReferenceNew("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString, strTableName, str31stMarchIncluded, textWriter, strMemberDetails, strPrefixECM, strMemberECM, strAxesECM, strAbstract, strExtend, strAbstractMember, strMemberDetails, "", "", False, "Intangible")
                                        contRef = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1).ToString & "-" & str31stMarchIncluded
                                    End If
                                Else
                                    ' Closing balances and unsuffixed instant columns use the
                                    ' current year. Example: "I2014" followed by the suffix.
                                    If blnAllMember Then
                                        If strMemberDetails = "CarryingAmountMember" Then
                                            ' The company-wide carrying amount for a closing or
                                            ' unsuffixed instant has no axes, so the id is bare,
                                            ' for example I2014.
                                            CreateContextReferenceCYPY("I", Microsoft.VisualBasic.Right(strYearDetail, 4), textWriter)
                                            contRef = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4)
                                        Else
                                            CreateContextReferenceNew("I", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, str31stMarchIncluded, textWriter, strMemberDetails, strPrefixECM, strAbstractMember, strMemberDetails, "", "", "", "", "", "", False, "Intangible")
                                            contRef = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & str31stMarchIncluded
                                        End If
                                    ElseIf blnSummation And strMemberDetails = "CarryingAmountMember" Then
                                        CreateContextReferenceNew("I", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, str31stMarchIncluded, textWriter, strMemberDetails, strPrefixECM, strMemberECM, strAxesECM, strAbstract, strExtend, "", "", "", "", False, "Intangible")
                                        contRef = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & str31stMarchIncluded
                                    ElseIf blnParentSummation And strMemberDetails = "CarryingAmountMember" Then
                                        CreateContextReferenceNew("I", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, str31stMarchIncluded, textWriter, strMemberDetails, strPrefixECM, strMemberECM, strAxesECM, "", "", "", "", "", "", False, "Intangible")
                                        contRef = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & str31stMarchIncluded
                                    ElseIf blnParentSummation Then
                                        CreateContextReferenceNew("I", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, str31stMarchIncluded, textWriter, strMemberDetails, strPrefixECM, strMemberECM, strAxesECM, strAbstract, strExtend, "", "", "", "", False, "Intangible")
                                        contRef = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & str31stMarchIncluded
                                    ElseIf strMemberDetails = "CarryingAmountMember" Then
                                        CreateContextReferenceNew("I", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, str31stMarchIncluded, textWriter, strMemberDetails, strPrefixECM, strMemberECM, strAxesECM, strAbstract, strExtend, "", "", "", "", False, "Intangible")
                                        contRef = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & str31stMarchIncluded
                                    Else
                                        ' This is the same three-pair context as the duration
                                        ' branch, dated at the year end of strYearDetail.
                                        CreateContextReferenceNew("I", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, str31stMarchIncluded, textWriter, strMemberDetails, strPrefixECM, strMemberECM, strAxesECM, strAbstract, strExtend, strAbstractMember, strMemberDetails, "", "", False, "Intangible")
                                        contRef = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & str31stMarchIncluded
                                    End If
                                End If
                            End If

                            ' This is the duplicate guard. If dtElementTaging already holds this
                            ' element under this contRef, from this call or an earlier one, the
                            ' first Case matches and nothing is written. Only the Case Else branch
                            ' emits a fact.
                            Select Case True

                                ' The filter is built as text from Element and contRef. A match
                                ' means the same element was already written under the same
                                ' context, so this branch writes nothing.
                                Case dtElementTaging.Select("ElementName ='" & Element & "' And ContextRefence ='" & contRef & "'").Length > 0
                                Case Else
                                    ' The ids run on from the caller's counter. Example: lnTAG 41
                                    ' on entry makes the first fact "TAG42".
                                    lnTAG += 1
                                    ' The tag name is the taxonomy prefix, a colon, then the
                                    ' element name.
                                    textWriter.WriteStartElement(prefix & ":" & Element)
                                    ' This marks an open element so Err_Handler can close it if an
                                    ' error occurs before the end tag.
                                    blnRowStarted = True
                                    ' The id uses the counter just incremented. Ids stay distinct
                                    ' across schedules only as long as each caller passes the same
                                    ' lnTAG variable forward.
                                    textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                                    ' Monetary and share facts take the caller's decimals. Percent
                                    ' facts use 4, decimal and pure facts use 2, and per-share
                                    ' facts use INF.
                                    Select Case dtTaxonomy.Select("ElementName='" & Element & "'")(0)("DataType")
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

                                    ' If the period type is neither duration nor instant, contRef
                                    ' stays empty and no contextRef attribute is written.
                                    If contRef <> "" Then
                                        ' The attributes go out in a fixed order on each fact: id,
                                        ' decimals, contextRef, then unitRef.
                                        textWriter.WriteAttributeString("contextRef", contRef)
                                    End If
                                    Select Case dtTaxonomy.Select("ElementName='" & Element & "'")(0)("DataType")
                                        Case "xbrli:monetaryItemType"
                                            ' Monetary facts use the INR unit. The value written
                                            ' then depends on which view is active.
                                            textWriter.WriteAttributeString("unitRef", "INR")
                                            ' This repeats the net carrying calculation used above
                                            ' to decide whether to tag. The column choices here
                                            ' and in the tagging test must stay identical, or the
                                            ' value written would differ from the value that was
                                            ' tested.
                                            Select Case strMemberDetails
                                                Case "CarryingAmountMember"
                                                    If strColumnName = "AmortAmortizationIntangibleAssets" Or strColumnName = "AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Or strColumnName = "AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Then
                                                        ElementValue1 = 0
                                                    Else
                                                        ElementValue1 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName)))
                                                    End If
                                                    If strColumnName = "GrossAdditionsThroughInternalDevelopment" Or strColumnName = "GrossAdditionsOtherThanThroughBusinessCombinationsIntangibleAssets" Or strColumnName = "GrossAcquisitionsThroughBusinessCombinationsIntangibleAssets" Or strColumnName = "GrossAdditionsToIntangibleAssets" Then
                                                        ElementValue2 = 0
                                                    ElseIf strColumnName = "AmortAmortizationIntangibleAssets" Or strColumnName = "AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Or strColumnName = "AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Then
                                                        ElementValue2 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName)))
                                                    Else
                                                        ElementValue2 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName.Replace("Gross", "Amort"))), 0, dtData.Rows(J)(strColumnName.Replace("Gross", "Amort"))))
                                                    End If
                                                    ' Only monetary facts pass through
                                                    ' ConvertToActualAmount with the company's rounding
                                                    ' level; the other numeric types below are written
                                                    ' as stored.
                                                    textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(ElementValue1) - Val(ElementValue2)))
                                                Case "GrossCarryingAmountMember"
                                                    ' The gross view writes the column as stored, scaled
                                                    ' by the company's rounding level.
                                                    textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName)))))

                                                Case "AccumulatedAmortizationAndImpairmentMember"
                                                    textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName)))))


                                            End Select
                                        Case "xbrli:decimalItemType"

                                            ' Decimal facts share the INR unit with monetary facts
                                            ' but skip the ConvertToActualAmount scaling.
                                            textWriter.WriteAttributeString("unitRef", "INR")
                                            ' Same net, gross or amortisation value as the
                                            ' monetary case, written without the rounding-level
                                            ' conversion.
                                            Select Case strMemberDetails
                                                Case "CarryingAmountMember"
                                                    If strColumnName = "AmortAmortizationIntangibleAssets" Or strColumnName = "AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Or strColumnName = "AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Then
                                                        ElementValue1 = 0
                                                    Else
                                                        ElementValue1 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName)))
                                                    End If
                                                    If strColumnName = "GrossAdditionsThroughInternalDevelopment" Or strColumnName = "GrossAdditionsOtherThanThroughBusinessCombinationsIntangibleAssets" Or strColumnName = "GrossAcquisitionsThroughBusinessCombinationsIntangibleAssets" Or strColumnName = "GrossAdditionsToIntangibleAssets" Then
                                                        ElementValue2 = 0
                                                    ElseIf strColumnName = "AmortAmortizationIntangibleAssets" Or strColumnName = "AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Or strColumnName = "AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Then
                                                        ElementValue2 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName)))
                                                    Else
                                                        ElementValue2 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName.Replace("Gross", "Amort"))), 0, dtData.Rows(J)(strColumnName.Replace("Gross", "Amort"))))
                                                    End If
                                                    ' The Double is written through VB's implicit
                                                    ' conversion to text.
                                                    textWriter.WriteString(Val(ElementValue1) - Val(ElementValue2))
                                                Case "GrossCarryingAmountMember"
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName))))

                                                Case "AccumulatedAmortizationAndImpairmentMember"
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName))))


                                            End Select

                                        Case "num:perShareItemType"
                                            ' Per-share facts use the INRPerShare unit, and their
                                            ' values are written unscaled.
                                            textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                            Select Case strMemberDetails
                                                Case "CarryingAmountMember"
                                                    If strColumnName = "AmortAmortizationIntangibleAssets" Or strColumnName = "AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Or strColumnName = "AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Then
                                                        ElementValue1 = 0
                                                    Else
                                                        ElementValue1 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName)))
                                                    End If
                                                    If strColumnName = "GrossAdditionsThroughInternalDevelopment" Or strColumnName = "GrossAdditionsOtherThanThroughBusinessCombinationsIntangibleAssets" Or strColumnName = "GrossAcquisitionsThroughBusinessCombinationsIntangibleAssets" Or strColumnName = "GrossAdditionsToIntangibleAssets" Then
                                                        ElementValue2 = 0
                                                    ElseIf strColumnName = "AmortAmortizationIntangibleAssets" Or strColumnName = "AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Or strColumnName = "AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Then
                                                        ElementValue2 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName)))
                                                    Else
                                                        ElementValue2 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName.Replace("Gross", "Amort"))), 0, dtData.Rows(J)(strColumnName.Replace("Gross", "Amort"))))
                                                    End If
                                                    textWriter.WriteString(Val(ElementValue1) - Val(ElementValue2))
                                                Case "GrossCarryingAmountMember"
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName))))

                                                Case "AccumulatedAmortizationAndImpairmentMember"
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName))))

                                            End Select
                                        Case "num:percentItemType"
                                            ' Percent facts use the Pure unit.
                                            textWriter.WriteAttributeString("unitRef", "Pure")
                                            Select Case strMemberDetails
                                                Case "CarryingAmountMember"
                                                    If strColumnName = "AmortAmortizationIntangibleAssets" Or strColumnName = "AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Or strColumnName = "AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Then
                                                        ElementValue1 = 0
                                                    Else
                                                        ElementValue1 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName)))
                                                    End If
                                                    If strColumnName = "GrossAdditionsThroughInternalDevelopment" Or strColumnName = "GrossAdditionsOtherThanThroughBusinessCombinationsIntangibleAssets" Or strColumnName = "GrossAcquisitionsThroughBusinessCombinationsIntangibleAssets" Or strColumnName = "GrossAdditionsToIntangibleAssets" Then
                                                        ElementValue2 = 0
                                                    ElseIf strColumnName = "AmortAmortizationIntangibleAssets" Or strColumnName = "AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Or strColumnName = "AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Then
                                                        ElementValue2 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName)))
                                                    Else
                                                        ElementValue2 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName.Replace("Gross", "Amort"))), 0, dtData.Rows(J)(strColumnName.Replace("Gross", "Amort"))))
                                                    End If
                                                    ' Percentages are stored as whole percents and
                                                    ' written as fractions: 12.5 is written as 0.125.
                                                    textWriter.WriteString((Val(ElementValue1) - Val(ElementValue2)) * 0.01)
                                                Case "GrossCarryingAmountMember"
                                                    ' Example: a stored 40 in the gross view is written
                                                    ' as 0.4.
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName))) * 0.01)

                                                Case "AccumulatedAmortizationAndImpairmentMember"
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName))) * 0.01)

                                            End Select
                                        Case "xbrli:pureItemType"
                                            ' Pure facts share the Pure unit and the 0.01 scaling
                                            ' with percent facts.
                                            textWriter.WriteAttributeString("unitRef", "Pure")
                                            Select Case strMemberDetails
                                                Case "CarryingAmountMember"
                                                    If strColumnName = "AmortAmortizationIntangibleAssets" Or strColumnName = "AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Or strColumnName = "AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Then
                                                        ElementValue1 = 0
                                                    Else
                                                        ElementValue1 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName)))
                                                    End If
                                                    If strColumnName = "GrossAdditionsThroughInternalDevelopment" Or strColumnName = "GrossAdditionsOtherThanThroughBusinessCombinationsIntangibleAssets" Or strColumnName = "GrossAcquisitionsThroughBusinessCombinationsIntangibleAssets" Or strColumnName = "GrossAdditionsToIntangibleAssets" Then
                                                        ElementValue2 = 0
                                                    ElseIf strColumnName = "AmortAmortizationIntangibleAssets" Or strColumnName = "AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Or strColumnName = "AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Then
                                                        ElementValue2 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName)))
                                                    Else
                                                        ElementValue2 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName.Replace("Gross", "Amort"))), 0, dtData.Rows(J)(strColumnName.Replace("Gross", "Amort"))))
                                                    End If
                                                    ' Pure values get the same 0.01 scaling as
                                                    ' percentages.
                                                    textWriter.WriteString((Val(ElementValue1) - Val(ElementValue2)) * 0.01)
                                                Case "GrossCarryingAmountMember"
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName))) * 0.01)

                                                Case "AccumulatedAmortizationAndImpairmentMember"
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName))) * 0.01)

                                            End Select
                                        Case "xbrli:sharesItemType"
                                            ' Share counts use the Shares unit and are written
                                            ' unscaled.
                                            textWriter.WriteAttributeString("unitRef", "Shares")
                                            Select Case strMemberDetails
                                                Case "CarryingAmountMember"
                                                    If strColumnName = "AmortAmortizationIntangibleAssets" Or strColumnName = "AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Or strColumnName = "AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Then
                                                        ElementValue1 = 0
                                                    Else
                                                        ElementValue1 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName)))
                                                    End If
                                                    If strColumnName = "GrossAdditionsThroughInternalDevelopment" Or strColumnName = "GrossAdditionsOtherThanThroughBusinessCombinationsIntangibleAssets" Or strColumnName = "GrossAcquisitionsThroughBusinessCombinationsIntangibleAssets" Or strColumnName = "GrossAdditionsToIntangibleAssets" Then
                                                        ElementValue2 = 0
                                                    ElseIf strColumnName = "AmortAmortizationIntangibleAssets" Or strColumnName = "AmortImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Or strColumnName = "AmortReversalOfImpairmentLossRecognisedInProfitOrLossIntangibleAssets" Then
                                                        ElementValue2 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName)))
                                                    Else
                                                        ElementValue2 = Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName.Replace("Gross", "Amort"))), 0, dtData.Rows(J)(strColumnName.Replace("Gross", "Amort"))))
                                                    End If
                                                    textWriter.WriteString(Val(ElementValue1) - Val(ElementValue2))
                                                Case "GrossCarryingAmountMember"
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName))))

                                                Case "AccumulatedAmortizationAndImpairmentMember"
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), 0, dtData.Rows(J)(strColumnName))))

                                            End Select
                                        Case "nonnum:textBlockItemType"
                                            ' A value starting with "{\" is loaded as RTF;
                                            ' anything else is loaded as plain text.
                                            If IIf(IsDBNull(dtData.Rows(J)(strColumnName)), "", dtData.Rows(J)(strColumnName)).ToString.StartsWith("{\") Then
                                                ' The cell text is loaded into rDisclosure, a rich
                                                ' text control on the form, so each disclosure
                                                ' replaces the previous one.
                                                rDisclosure.Rtf = IIf(IsDBNull(dtData.Rows(J)(strColumnName)), "", dtData.Rows(J)(strColumnName))
                                            Else
                                                ' Plain text is loaded through Text, so reading
                                                ' rDisclosure.Rtf below still yields RTF for the
                                                ' converters.
                                                rDisclosure.Text = IIf(IsDBNull(dtData.Rows(J)(strColumnName)), "", dtData.Rows(J)(strColumnName))
                                            End If
                                            ' A blank disclosure still leaves an empty element,
                                            ' because the start tag and attributes are already
                                            ' written.
                                            If rDisclosure.Text.Trim() <> "" Then
                                                ' When the converter returns nothing, the RTF is
                                                ' turned into an HTML file and loaded in a hidden
                                                ' browser. The browser's document text is what gets
                                                ' written.
                                                If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim() = "" Then
                                                    ' RTFtoHTML turns the control's RTF into the HTML
                                                    ' text saved to the temporary file.
                                                    Dim objRT As New RTFtoHTML
                                                    web = New System.Windows.Forms.WebBrowser
                                                    objRT.rtf = rDisclosure.Rtf
                                                    ' The file goes under Temp in the application
                                                    ' folder, so a missing folder makes the write fail
                                                    ' and the handler end the method. Example:
                                                    ' lnDisclosure 3 gives TPDisclosureCY3.htm.
                                                    File.WriteAllText(Application.StartupPath & "\Temp\" & "TPDisclosureCY" & lnDisclosure.ToString & ".htm", objRT.html)
                                                    web.Visible = False
                                                    ' The browser is kept invisible. It only loads the
                                                    ' local file so that DocumentText can be read.
                                                    web.Navigate(Application.StartupPath & "\Temp\" & "TPDisclosureCY" & lnDisclosure.ToString & ".htm")
                                                    ' This pumps window messages until the page has
                                                    ' loaded, so other form events can run while the
                                                    ' document is being generated.
                                                    While Not web.ReadyState = WebBrowserReadyState.Complete
                                                        System.Windows.Forms.Application.DoEvents()
                                                    End While
                                                    ' DocumentText is written with WriteString, so the
                                                    ' writer escapes its markup characters as text
                                                    ' content.
                                                    textWriter.WriteString(web.DocumentText)
                                                    ' The counter advances after each file so every
                                                    ' disclosure gets its own temporary file name.
                                                    lnDisclosure += 1
                                                    ' Stopping and disposing releases the browser for
                                                    ' each disclosure. The temporary file stays on disk.
                                                    web.Stop()
                                                    web.Dispose()
                                                Else
                                                    ' The converter is called again here for the text it
                                                    ' returns, and that text passes through CleanHtml
                                                    ' before it is written.
                                                    textWriter.WriteString(TPXBRL.CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim()))
                                                End If
                                            End If

                                        Case Else
                                            ' Every other data type, such as plain strings, is
                                            ' trimmed and passed through ReplaceSpecialCharacter;
                                            ' a null cell gives an empty element.
                                            textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dtData.Rows(J)(strColumnName)), "", dtData.Rows(J)(strColumnName))).Trim))

                                    End Select

                                    ' The element is closed before the flag is cleared. An error
                                    ' in the value code above therefore leaves blnRowStarted set
                                    ' for Err_Handler.
                                    textWriter.WriteEndElement()
                                    blnRowStarted = False

                                    ' Recording the fact lets the duplicate guard and the
                                    ' previous-year lookups find it, both later in this call and
                                    ' in later calls. The record carries strTableName even for the
                                    ' summed modes.
                                    rowElementTaging = dtElementTaging.NewRow()
                                    ' Only the bare element name is recorded, without the prefix,
                                    ' matching how the duplicate guard and the shortcut filters
                                    ' search.
                                    rowElementTaging("ElementName") = Element
                                    ' TAGName repeats the id attribute just written.
                                    rowElementTaging("TAGName") = "TAG" & lnTAG.ToString
                                    rowElementTaging("ContextRefence") = contRef
                                    rowElementTaging("TableName") = strTableName
                                    rowElementTaging("CompanyID") = intCompanyID
                                    ' The record is added immediately, so a later column that
                                    ' derives the same element under the same contRef is stopped
                                    ' by the guard within this same call.
                                    dtElementTaging.Rows.Add(rowElementTaging)
                            End Select

                        End If
                    End If
                Next I
            End If
        Next J

' Normal completion reaches here once the last row has been processed.
Exit_Handler:
        Exit Sub

' Both messages read Err.Description, which still holds the error because Resume has not yet run.
Err_Handler:
        ' Two messages are shown. Then the element left open by a failed fact is closed so later
        ' writes still nest correctly.
        MsgBox(Err.Description)

        If blnRowStarted Then
            ' The element closed here is not recorded in dtElementTaging, although lnTAG has
            ' already advanced for it, so its id number is not used again.
            textWriter.WriteEndElement()
        End If
        ' The second message names strTableName, the caller's value, even in the summed modes
        ' where the data came from the fixed table.
        MsgBox("There is some problem in writing the " & strTableName & vbCrLf & "Error : " & Err.Description, MsgBoxStyle.Information)
        ' Resume clears the error and leaves through Exit_Handler; rows not yet reached are not
        ' written.
        Resume Exit_Handler
    End Sub

End Class
