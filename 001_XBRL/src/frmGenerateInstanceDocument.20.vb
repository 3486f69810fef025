' Writes the tangible-asset schedule as XBRL facts. Rows for the current company, report type and
' FY are read in one of four shapes: one grand total, totals per subclass, totals per class and
' subclass, or raw rows. Each row is kept or skipped, and each usable column becomes a fact with a
' context, decimals, unit and value. State is shared through members such as cnTpXBRL, dtTaxonomy,
' dtMandatory, dtElementTaging, lnTAG and lnDisclosure. Each written fact is logged in
' dtElementTaging; the log blocks a second copy of an element in one context and lets a
' previous-year call see what an earlier current-year call wrote.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Xml
Imports Microsoft.Office.Interop
Imports System.Text.RegularExpressions
Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The first true flag among blnAllMember, blnParentSummation and blnSummation picks the query
    ''' shape; with none set, the raw rows of strTableName are used. strMemberDetails decides which
    ''' columns are written and how each amount is computed; any value other than the three handled
    ''' member names applies no column filter. lnTAG is ByRef, so the caller's tag counter keeps
    ''' counting across schedules. A non-empty strConitionElement names a column that must be
    ''' non-empty for a row to be written.
    ''' </summary>
    Private Sub WriteScheduleDetailsTangibleAsset(ByVal blnAllMember As Boolean, ByVal blnParentSummation As Boolean, ByVal blnSummation As Boolean, ByVal strTableName As String, ByRef textWriter As XmlTextWriter, ByRef lnTAG As Long, ByVal strDecimals As String, ByVal strStartElement As String, ByVal strYearDetail As String, ByVal strMemberDetails As String, Optional ByVal intRowRef As Integer = 0, Optional ByVal strConitionElement As String = "")
        '=====================================================================
        'Purpose    :   Writes the values of textblocks with member information Tangible Assets schedule
        'Inputs     :   strTableName - Table name to be used to fetch the values to be written
        '               textWriter -  Instance of XMLTextWrite class of the XbrL file
        '               lnTAG - The current tag number
        '               strDecimals - Decimal value to be used for the instance tags
        '               strYearDetail - CY or PY data are being saved
        '               strMemberDetails - Member to be used to fetch the data
        '               intRowRef - The row from which the data is to be fteched
        Dim intRow As Integer
        Dim intCol As Integer
        Dim strCntxt As String
        ' strMember1 to strMember4 hold two axis/member pairs for the dimensional context: 1 is an
        ' axis name, 2 its member, 3 a second axis, 4 its member. They are set at WriteRow and
        ' reshuffled in the parent-summation case.
        Dim strMember1 As String
        Dim strMember2 As String
        Dim strMember3 As String
        Dim strMember4 As String
        ' This comes before the connection check, so a failed open, a failed query or a missing
        ' taxonomy row also lands in PROC_ERR. PROC_ERR reports the error and abandons the
        ' remaining rows of this schedule.
        On Error GoTo PROC_ERR
        Dim blnMandatory As Boolean
        Dim strNewSql As String
        ' True only between WriteStartElement and WriteEndElement of one fact, so PROC_ERR knows
        ' whether it must close an element to keep the XML balanced.
        Dim blnWrittenStartElement As Boolean
        Dim adpTable As SqlDataAdapter
        Dim adpTableTaxoVariables As SqlDataAdapter
        Dim dsTable As New DataSet
        Dim dsTableTaxoVariables As New DataSet
        Dim dtTable As New DataTable
        Dim dtTableTaxoVariables As New DataTable
        Dim dr As DataRow
        Dim blnWrittenContext As Boolean
        blnWrittenContext = False
        ' The shared connection is replaced only when it is Closed or Broken; any other state,
        ' such as Open, is used as it is. The new SqlConnection is built from
        ' strRegConnectionString and stored back in the shared cnTpXBRL variable.
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If
        Dim strCompPrefix As String
        Dim strSubClassesOfTangibleAssetsAxisMember As String
        Dim strClassesOfTangibleAssetsAxisMember As String
        Dim strAmountMember As String
        Dim strSubClassesOfTangibleAssetsAxis As String
        Dim strCarryingAmountAccumulatedDepreciationAndGrossCarryingAmountAxis As String
        Dim strContextRefPart As String
        Dim strElementPrefix As String
        Dim strColumnName As String
        Dim strFetchField As String
        Dim strContext As String
        Dim strCondition As String
        Dim objSheet As WebBrowser
        Dim r_RTBReceiver As RTFtoHTML
        ' dblTanAssets, dblDeprAssets and dblNetCarrying only feed the decision whether a
        ' non-mandatory numeric fact is worth writing. strTanAssets and strDeprAssets repeat the
        ' same arithmetic when the value is actually written.
        Dim dblTanAssets As Double
        Dim dblDeprAssets As Double
        Dim dblNetCarrying As Double
        Dim strDeprAssets As String
        Dim strTanAssets As String
        ' With no GROUP BY this aggregate returns exactly one row even when nothing matches, with
        ' NULL sums in that case. NULL amounts become '' through Isnull, and SQL Server converts
        ' '' to float 0, so absent values add nothing. The constant MemberName 'AllMember' ends
        ' with 'Member', which the row loop requires.
        If blnAllMember Then ''Fetches the sum of the allmember data
            StrSql = "Select 'AllMember' as MemberName, Sum(Convert(float,Isnull([GrossTangibleAssets-Opening],''))) as 'GrossTangibleAssets-Opening', " & " Sum(Convert(float,Isnull(GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets,''))) as 'GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossAcquisitionsThroughBusinessCombinationsTangibleAssets,''))) as 'GrossAcquisitionsThroughBusinessCombinationsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossRevaluationIncreaseDecreaseTangibleAssets,''))) as 'GrossRevaluationIncreaseDecreaseTangibleAssets', " & "Sum(Convert(float,Isnull(GrossDisposalsTangibleAssetsThroughDemergers,''))) as 'GrossDisposalsTangibleAssetsThroughDemergers', " & "Sum(Convert(float,Isnull(GrossDisposalsTangibleAssetsOthers,''))) as 'GrossDisposalsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(GrossDisposalsTangibleAssets,''))) as 'GrossDisposalsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets,''))) as 'GrossIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets', " & "Sum(Convert(float,Isnull(GrossOtherAdjustmentsTangibleAssetsOthers,''))) as 'GrossOtherAdjustmentsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(GrossOtherAdjustmentsTangibleAssets,''))) as 'GrossOtherAdjustmentsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossChangesInTangibleAssets,''))) as 'GrossChangesInTangibleAssets', " & "Sum(Convert(float,Isnull([GrossTangibleAssets-Closing],''))) as 'GrossTangibleAssets-Closing', " & "Sum(Convert(float,Isnull([DeprTangibleAssets-Opening],''))) as 'DeprTangibleAssets-Opening', " & "Sum(Convert(float,Isnull(DeprDepreciationTangibleAssets,''))) as 'DeprDepreciationTangibleAssets', " & "Sum(Convert(float,Isnull(DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets,''))) as 'DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets', " & "Sum(Convert(float,Isnull(DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets,''))) as 'DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets', " & "Sum(Convert(float,Isnull(DeprDisposalsTangibleAssetsThroughDemergers,''))) as 'DeprDisposalsTangibleAssetsThroughDemergers', " & "Sum(Convert(float,Isnull(DeprDisposalsTangibleAssetsOthers,''))) as 'DeprDisposalsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(DeprDisposalsTangibleAssets,''))) as 'DeprDisposalsTangibleAssets', " & "Sum(Convert(float,Isnull(DeprIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets,''))) as 'DeprIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets', " & "Sum(Convert(float,Isnull(DeprOtherAdjustmentsTangibleAssetsOthers,''))) as 'DeprOtherAdjustmentsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(DeprOtherAdjustmentsTangibleAssets,''))) as 'DeprOtherAdjustmentsTangibleAssets', " & "Sum(Convert(float,Isnull(DeprChangesInTangibleAssets,''))) as 'DeprChangesInTangibleAssets', " & "Sum(Convert(float,Isnull([DeprTangibleAssets-Closing],''))) as 'DeprTangibleAssets-Closing', " & "Sum(Convert(float,Isnull([NetCarrying-Opening],''))) as 'NetCarrying-Opening', " & "Sum(Convert(float,Isnull([NetCarrying-Closing],''))) as 'NetCarrying-Closing' " & "From [Notes - Tangible assets - DisclosureOfTangibleAssetsFY12] " & "          Where(" & "CompanyID" & " = " & intCompanyID.ToString & ") And ReportType = " & intNatureOfReport.ToString & " And YearDetail = @YearDetail And FY = @FY"
        ElseIf blnParentSummation Then ''Fetches the sum of group subclasses members 
            ' Returns one row per distinct SubClassesOfTangibleAssetsAxis value, summed over every
            ' class. MemberName is the constant 'CompanyTotalTangibleAssetsMember' on every row,
            ' so later lookups by MemberName in effect match on subclass alone.
            StrSql = "Select 'CompanyTotalTangibleAssetsMember' as MemberName,SubClassesOfTangibleAssetsAxis, Sum(Convert(float,Isnull([GrossTangibleAssets-Opening],''))) as 'GrossTangibleAssets-Opening', " & " Sum(Convert(float,Isnull(GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets,''))) as 'GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossAcquisitionsThroughBusinessCombinationsTangibleAssets,''))) as 'GrossAcquisitionsThroughBusinessCombinationsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossRevaluationIncreaseDecreaseTangibleAssets,''))) as 'GrossRevaluationIncreaseDecreaseTangibleAssets', " & "Sum(Convert(float,Isnull(GrossDisposalsTangibleAssetsThroughDemergers,''))) as 'GrossDisposalsTangibleAssetsThroughDemergers', " & "Sum(Convert(float,Isnull(GrossDisposalsTangibleAssetsOthers,''))) as 'GrossDisposalsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(GrossDisposalsTangibleAssets,''))) as 'GrossDisposalsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets,''))) as 'GrossIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets', " & "Sum(Convert(float,Isnull(GrossOtherAdjustmentsTangibleAssetsOthers,''))) as 'GrossOtherAdjustmentsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(GrossOtherAdjustmentsTangibleAssets,''))) as 'GrossOtherAdjustmentsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossChangesInTangibleAssets,''))) as 'GrossChangesInTangibleAssets', " & "Sum(Convert(float,Isnull([GrossTangibleAssets-Closing],''))) as 'GrossTangibleAssets-Closing', " & "Sum(Convert(float,Isnull([DeprTangibleAssets-Opening],''))) as 'DeprTangibleAssets-Opening', " & "Sum(Convert(float,Isnull(DeprDepreciationTangibleAssets,''))) as 'DeprDepreciationTangibleAssets', " & "Sum(Convert(float,Isnull(DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets,''))) as 'DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets', " & "Sum(Convert(float,Isnull(DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets,''))) as 'DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets', " & "Sum(Convert(float,Isnull(DeprDisposalsTangibleAssetsThroughDemergers,''))) as 'DeprDisposalsTangibleAssetsThroughDemergers', " & "Sum(Convert(float,Isnull(DeprDisposalsTangibleAssetsOthers,''))) as 'DeprDisposalsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(DeprDisposalsTangibleAssets,''))) as 'DeprDisposalsTangibleAssets', " & "Sum(Convert(float,Isnull(DeprIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets,''))) as 'DeprIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets', " & "Sum(Convert(float,Isnull(DeprOtherAdjustmentsTangibleAssetsOthers,''))) as 'DeprOtherAdjustmentsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(DeprOtherAdjustmentsTangibleAssets,''))) as 'DeprOtherAdjustmentsTangibleAssets', " & "Sum(Convert(float,Isnull(DeprChangesInTangibleAssets,''))) as 'DeprChangesInTangibleAssets', " & "Sum(Convert(float,Isnull([DeprTangibleAssets-Closing],''))) as 'DeprTangibleAssets-Closing', " & "Sum(Convert(float,Isnull([NetCarrying-Opening],''))) as 'NetCarrying-Opening', " & "Sum(Convert(float,Isnull([NetCarrying-Closing],''))) as 'NetCarrying-Closing' " & "From [Notes - Tangible assets - DisclosureOfTangibleAssetsFY12] " & "          Where(" & "CompanyID" & " = " & intCompanyID.ToString & ") And ReportType = " & intNatureOfReport.ToString & " And YearDetail = @YearDetail And FY = @FY" & " Group By SubClassesOfTangibleAssetsAxis"

            ' This is the same aggregation without the YearDetail filter, so current- and
            ' previous-year rows of the FY are summed together. It serves only as the "has values
            ' in some year" test in the row loop; written values always come from dtTable.
            strNewSql = "Select 'CompanyTotalTangibleAssetsMember' as MemberName,SubClassesOfTangibleAssetsAxis, Sum(Convert(float,Isnull([GrossTangibleAssets-Opening],''))) as 'GrossTangibleAssets-Opening', " & " Sum(Convert(float,Isnull(GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets,''))) as 'GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossAcquisitionsThroughBusinessCombinationsTangibleAssets,''))) as 'GrossAcquisitionsThroughBusinessCombinationsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossRevaluationIncreaseDecreaseTangibleAssets,''))) as 'GrossRevaluationIncreaseDecreaseTangibleAssets', " & "Sum(Convert(float,Isnull(GrossDisposalsTangibleAssetsThroughDemergers,''))) as 'GrossDisposalsTangibleAssetsThroughDemergers', " & "Sum(Convert(float,Isnull(GrossDisposalsTangibleAssetsOthers,''))) as 'GrossDisposalsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(GrossDisposalsTangibleAssets,''))) as 'GrossDisposalsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets,''))) as 'GrossIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets', " & "Sum(Convert(float,Isnull(GrossOtherAdjustmentsTangibleAssetsOthers,''))) as 'GrossOtherAdjustmentsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(GrossOtherAdjustmentsTangibleAssets,''))) as 'GrossOtherAdjustmentsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossChangesInTangibleAssets,''))) as 'GrossChangesInTangibleAssets', " & "Sum(Convert(float,Isnull([GrossTangibleAssets-Closing],''))) as 'GrossTangibleAssets-Closing', " & "Sum(Convert(float,Isnull([DeprTangibleAssets-Opening],''))) as 'DeprTangibleAssets-Opening', " & "Sum(Convert(float,Isnull(DeprDepreciationTangibleAssets,''))) as 'DeprDepreciationTangibleAssets', " & "Sum(Convert(float,Isnull(DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets,''))) as 'DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets', " & "Sum(Convert(float,Isnull(DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets,''))) as 'DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets', " & "Sum(Convert(float,Isnull(DeprDisposalsTangibleAssetsThroughDemergers,''))) as 'DeprDisposalsTangibleAssetsThroughDemergers', " & "Sum(Convert(float,Isnull(DeprDisposalsTangibleAssetsOthers,''))) as 'DeprDisposalsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(DeprDisposalsTangibleAssets,''))) as 'DeprDisposalsTangibleAssets', " & "Sum(Convert(float,Isnull(DeprIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets,''))) as 'DeprIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets', " & "Sum(Convert(float,Isnull(DeprOtherAdjustmentsTangibleAssetsOthers,''))) as 'DeprOtherAdjustmentsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(DeprOtherAdjustmentsTangibleAssets,''))) as 'DeprOtherAdjustmentsTangibleAssets', " & "Sum(Convert(float,Isnull(DeprChangesInTangibleAssets,''))) as 'DeprChangesInTangibleAssets', " & "Sum(Convert(float,Isnull([DeprTangibleAssets-Closing],''))) as 'DeprTangibleAssets-Closing', " & "Sum(Convert(float,Isnull([NetCarrying-Opening],''))) as 'NetCarrying-Opening', " & "Sum(Convert(float,Isnull([NetCarrying-Closing],''))) as 'NetCarrying-Closing' " & "From [Notes - Tangible assets - DisclosureOfTangibleAssetsFY12] " & "          Where(" & "CompanyID" & " = " & intCompanyID.ToString & ") And ReportType = " & intNatureOfReport.ToString & " And FY = @FY" & " Group By SubClassesOfTangibleAssetsAxis"
        ElseIf blnSummation Then ''Fetches the summation of group members and subclasses members
            ' Returns one row per class/subclass pair, with the class value also returned as
            ' MemberName. The 'Member' suffix test and the member exclusions at WriteRow therefore
            ' work on the class name. Example: two rows (BuildingsMember, A) for the same
            ' YearDetail collapse into one row with their amounts added.
            StrSql = "Select ClassesOfTangibleAssetsAxis,ClassesOfTangibleAssetsAxis as MemberName,SubClassesOfTangibleAssetsAxis, Sum(Convert(float,Isnull([GrossTangibleAssets-Opening],''))) as 'GrossTangibleAssets-Opening', " & " Sum(Convert(float,Isnull(GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets,''))) as 'GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossAcquisitionsThroughBusinessCombinationsTangibleAssets,''))) as 'GrossAcquisitionsThroughBusinessCombinationsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossRevaluationIncreaseDecreaseTangibleAssets,''))) as 'GrossRevaluationIncreaseDecreaseTangibleAssets', " & "Sum(Convert(float,Isnull(GrossDisposalsTangibleAssetsThroughDemergers,''))) as 'GrossDisposalsTangibleAssetsThroughDemergers', " & "Sum(Convert(float,Isnull(GrossDisposalsTangibleAssetsOthers,''))) as 'GrossDisposalsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(GrossDisposalsTangibleAssets,''))) as 'GrossDisposalsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets,''))) as 'GrossIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets', " & "Sum(Convert(float,Isnull(GrossOtherAdjustmentsTangibleAssetsOthers,''))) as 'GrossOtherAdjustmentsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(GrossOtherAdjustmentsTangibleAssets,''))) as 'GrossOtherAdjustmentsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossChangesInTangibleAssets,''))) as 'GrossChangesInTangibleAssets', " & "Sum(Convert(float,Isnull([GrossTangibleAssets-Closing],''))) as 'GrossTangibleAssets-Closing', " & "Sum(Convert(float,Isnull([DeprTangibleAssets-Opening],''))) as 'DeprTangibleAssets-Opening', " & "Sum(Convert(float,Isnull(DeprDepreciationTangibleAssets,''))) as 'DeprDepreciationTangibleAssets', " & "Sum(Convert(float,Isnull(DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets,''))) as 'DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets', " & "Sum(Convert(float,Isnull(DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets,''))) as 'DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets', " & "Sum(Convert(float,Isnull(DeprDisposalsTangibleAssetsThroughDemergers,''))) as 'DeprDisposalsTangibleAssetsThroughDemergers', " & "Sum(Convert(float,Isnull(DeprDisposalsTangibleAssetsOthers,''))) as 'DeprDisposalsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(DeprDisposalsTangibleAssets,''))) as 'DeprDisposalsTangibleAssets', " & "Sum(Convert(float,Isnull(DeprIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets,''))) as 'DeprIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets', " & "Sum(Convert(float,Isnull(DeprOtherAdjustmentsTangibleAssetsOthers,''))) as 'DeprOtherAdjustmentsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(DeprOtherAdjustmentsTangibleAssets,''))) as 'DeprOtherAdjustmentsTangibleAssets', " & "Sum(Convert(float,Isnull(DeprChangesInTangibleAssets,''))) as 'DeprChangesInTangibleAssets', " & "Sum(Convert(float,Isnull([DeprTangibleAssets-Closing],''))) as 'DeprTangibleAssets-Closing', " & "Sum(Convert(float,Isnull([NetCarrying-Opening],''))) as 'NetCarrying-Opening', " & "Sum(Convert(float,Isnull([NetCarrying-Closing],''))) as 'NetCarrying-Closing' " & "From [Notes - Tangible assets - DisclosureOfTangibleAssetsFY12] " & "          Where(" & "CompanyID" & " = " & intCompanyID.ToString & ") And ReportType = " & intNatureOfReport.ToString & " And YearDetail = @YearDetail And FY = @FY" & " Group By ClassesOfTangibleAssetsAxis,SubClassesOfTangibleAssetsAxis"

            ' This is the year-independent twin of the summation query, used for the same "any
            ' year has values" test. It uses the same grouping, so a lookup by class, member and
            ' subclass finds one row.
            strNewSql = "Select ClassesOfTangibleAssetsAxis,ClassesOfTangibleAssetsAxis as MemberName,SubClassesOfTangibleAssetsAxis, Sum(Convert(float,Isnull([GrossTangibleAssets-Opening],''))) as 'GrossTangibleAssets-Opening', " & " Sum(Convert(float,Isnull(GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets,''))) as 'GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossAcquisitionsThroughBusinessCombinationsTangibleAssets,''))) as 'GrossAcquisitionsThroughBusinessCombinationsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossRevaluationIncreaseDecreaseTangibleAssets,''))) as 'GrossRevaluationIncreaseDecreaseTangibleAssets', " & "Sum(Convert(float,Isnull(GrossDisposalsTangibleAssetsThroughDemergers,''))) as 'GrossDisposalsTangibleAssetsThroughDemergers', " & "Sum(Convert(float,Isnull(GrossDisposalsTangibleAssetsOthers,''))) as 'GrossDisposalsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(GrossDisposalsTangibleAssets,''))) as 'GrossDisposalsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets,''))) as 'GrossIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets', " & "Sum(Convert(float,Isnull(GrossOtherAdjustmentsTangibleAssetsOthers,''))) as 'GrossOtherAdjustmentsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(GrossOtherAdjustmentsTangibleAssets,''))) as 'GrossOtherAdjustmentsTangibleAssets', " & "Sum(Convert(float,Isnull(GrossChangesInTangibleAssets,''))) as 'GrossChangesInTangibleAssets', " & "Sum(Convert(float,Isnull([GrossTangibleAssets-Closing],''))) as 'GrossTangibleAssets-Closing', " & "Sum(Convert(float,Isnull([DeprTangibleAssets-Opening],''))) as 'DeprTangibleAssets-Opening', " & "Sum(Convert(float,Isnull(DeprDepreciationTangibleAssets,''))) as 'DeprDepreciationTangibleAssets', " & "Sum(Convert(float,Isnull(DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets,''))) as 'DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets', " & "Sum(Convert(float,Isnull(DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets,''))) as 'DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets', " & "Sum(Convert(float,Isnull(DeprDisposalsTangibleAssetsThroughDemergers,''))) as 'DeprDisposalsTangibleAssetsThroughDemergers', " & "Sum(Convert(float,Isnull(DeprDisposalsTangibleAssetsOthers,''))) as 'DeprDisposalsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(DeprDisposalsTangibleAssets,''))) as 'DeprDisposalsTangibleAssets', " & "Sum(Convert(float,Isnull(DeprIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets,''))) as 'DeprIncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets', " & "Sum(Convert(float,Isnull(DeprOtherAdjustmentsTangibleAssetsOthers,''))) as 'DeprOtherAdjustmentsTangibleAssetsOthers', " & "Sum(Convert(float,Isnull(DeprOtherAdjustmentsTangibleAssets,''))) as 'DeprOtherAdjustmentsTangibleAssets', " & "Sum(Convert(float,Isnull(DeprChangesInTangibleAssets,''))) as 'DeprChangesInTangibleAssets', " & "Sum(Convert(float,Isnull([DeprTangibleAssets-Closing],''))) as 'DeprTangibleAssets-Closing', " & "Sum(Convert(float,Isnull([NetCarrying-Opening],''))) as 'NetCarrying-Opening', " & "Sum(Convert(float,Isnull([NetCarrying-Closing],''))) as 'NetCarrying-Closing' " & "From [Notes - Tangible assets - DisclosureOfTangibleAssetsFY12] " & " Where(" & "CompanyID" & " = " & intCompanyID.ToString & ") And ReportType = " & intNatureOfReport.ToString & " And FY = @FY" & " Group By ClassesOfTangibleAssetsAxis,SubClassesOfTangibleAssetsAxis"

        Else ''Fetches all other group members
            ' The table name is quoted in brackets with any ']' doubled, so a name like 'a]b'
            ' becomes [a]]b]. CompanyID and ReportType are spliced in as numbers, while YearDetail
            ' and FY are parameters. Order by ID fixes the order in which facts and TAG numbers
            ' are produced.
            StrSql = "Select * From [" & Replace(strTableName, "]", "]]") & "] " & "Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString & " And YearDetail = @YearDetail Order by ID"
            ' Fetches the same raw rows for every YearDetail of the FY, for the "any year has
            ' values" test.
            strNewSql = "Select * From [" & Replace(strTableName, "]", "]]") & "] " & "Where CompanyID =" & intCompanyID.ToString & " And FY = @FY And ReportType = " & intNatureOfReport.ToString & " Order by ID"
        End If

        ' StrSql is not a local of this method, so this call overwrites whatever value it held
        ' before.
        adpTable = New SqlDataAdapter(StrSql, cnTpXBRL)
        ' If(x, "") sends an empty string instead of Nothing, so a missing year detail matches
        ' only rows whose YearDetail is empty. @YearDetail is bound in every mode because every
        ' StrSql variant filters on it.
        adpTable.SelectCommand.Parameters.AddWithValue("@YearDetail", If(strYearDetail, ""))
        adpTable.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        ' The DataTable is named with the literal text 'strTableName', not the variable's value,
        ' and the lookup on the next line uses the same literal. dsTable is a new DataSet on each
        ' call, so rows from earlier fills never mix in.
        adpTable.Fill(dsTable, "strTableName")
        dtTable = dsTable.Tables("strTableName")

        'To fetch variable records created in Vouchers form
        If strNewSql <> "" Then
            ' In AllMember mode strNewSql is never assigned and stays Nothing, which VB string
            ' comparison treats as equal to "". This block is then skipped and
            ' dtTableTaxoVariables remains the empty table created above; AllMember rows never
            ' consult it.
            adpTableTaxoVariables = New SqlDataAdapter(strNewSql, cnTpXBRL)
            ' Only @FY is bound because the year-independent queries have no YearDetail filter.
            adpTableTaxoVariables.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
            adpTableTaxoVariables.Fill(dsTableTaxoVariables, "strTableName")
            dtTableTaxoVariables = dsTableTaxoVariables.Tables("strTableName")
        End If

        strFetchField = ""
        strClassesOfTangibleAssetsAxisMember = "ClassesOfTangibleAssetsAxis"
        ' Indexing (0) on the Select result throws when the taxonomy has no
        ' ClassesOfTangibleAssetsAxis row, which sends the whole call to PROC_ERR before any fact
        ' is written. This prefix is handed to every dimensional context call.
        strCompPrefix = dtTaxonomy.Select("ElementName='ClassesOfTangibleAssetsAxis'")(0)("Prefix")
        strSubClassesOfTangibleAssetsAxisMember = "SubClassesOfTangibleAssetsAxis"
        ' This axis name is used as the extra dimension for the gross, accumulated-depreciation
        ' and carrying-amount split; WriteRow reassigns the same text.
        strCarryingAmountAccumulatedDepreciationAndGrossCarryingAmountAxis = "CarryingAmountAccumulatedDepreciationAndGrossCarryingAmountAxis"

        strContext = ""
        'Fill values of the dtable and save it to the instance and schema file
        For intRow = 0 To dtTable.Rows.Count - 1
            ' strContext is cleared per row before the context calls use it; it is not cleared
            ' between columns of the same row.
            strContext = ""

            'Write tags in the instance only if there are values present in the data
            If dtTable.Rows(intRow)("MemberName").EndsWith("Member") Then 'for all records 'CY'

                ' Rows other than AllMember try the previous-year and all-years shortcuts below
                ' before falling back to the row's own amounts. Any branch that jumps to WriteRow
                ' skips the remaining tests.
                If Not blnAllMember Then ''for all members group which are not all member
                    ' In the previous-year pass the row is written regardless of its own amounts
                    ' when the current-year pass already logged a TangibleAssets fact under the
                    ' id built here: "I" and the last four characters of strYearDetail (the
                    ' previous year's end, which is also the current year's opening), then
                    ' "-Tangible-", the member name, the subclass and "-GrossCarryingAmountMember".
                    ' It only matches if the id built in the other pass has exactly this form.
                    If strYearDetail = strPreviousYear And dtElementTaging.Select("ElementName ='TangibleAssets' And ContextRefence = '" & "I" & Strings.Right(strYearDetail, 4) & "-Tangible-" & dtTable.Rows(intRow)("MemberName").ToString & "-" & dtTable.Rows(intRow)("SubClassesOfTangibleAssetsAxis") & "-GrossCarryingAmountMember" & "'").Length > 0 Then
                        GoTo WriteRow
                    End If
                    ' In raw-row mode the row is written when its counterpart in the all-years
                    ' data for this FY has any positive total. A class with values only in the
                    ' other year therefore still gets facts for this year.
                    If Not blnParentSummation And Not blnSummation Then
                        ' The filter quotes each value in single quotes, and the row is matched on
                        ' class, member and subclass together.
                        strCondition = "ClassesOfTangibleAssetsAxis ='" & dtTable.Rows(intRow)("ClassesOfTangibleAssetsAxis").ToString & "' "
                        strCondition = strCondition & " And MemberName ='" & dtTable.Rows(intRow)("MemberName").ToString & "' "
                        strCondition = strCondition & " And SubClassesOfTangibleAssetsAxis ='" & dtTable.Rows(intRow)("SubClassesOfTangibleAssetsAxis").ToString & "'"
                        ' Select is re-run for every test below, and only element (0) of its
                        ' result is examined; when several all-year rows share the three keys, the
                        ' others play no part.
                        If dtTableTaxoVariables.Select(strCondition).Length > 0 Then
                            ' Only the six opening and closing totals are tested, and only for >
                            ' 0, with NULL counting as 0. A row whose totals are all zero or
                            ' negative does not qualify here; for example, NetCarrying-Closing =
                            ' -5 with the rest 0 fails.
                            If Val(IIf(IsDBNull(dtTableTaxoVariables.Select(strCondition)(0)("NetCarrying-Opening")), 0, dtTableTaxoVariables.Select(strCondition)(0)("NetCarrying-Opening"))) > 0 Or Val(IIf(IsDBNull(dtTableTaxoVariables.Select(strCondition)(0)("NetCarrying-Closing")), 0, dtTableTaxoVariables.Select(strCondition)(0)("NetCarrying-Closing"))) > 0 Or Val(IIf(IsDBNull(dtTableTaxoVariables.Select(strCondition)(0)("GrossTangibleAssets-Opening")), 0, dtTableTaxoVariables.Select(strCondition)(0)("GrossTangibleAssets-Opening"))) > 0 Or Val(IIf(IsDBNull(dtTableTaxoVariables.Select(strCondition)(0)("GrossTangibleAssets-Closing")), 0, dtTableTaxoVariables.Select(strCondition)(0)("GrossTangibleAssets-Closing"))) > 0 Or Val(IIf(IsDBNull(dtTableTaxoVariables.Select(strCondition)(0)("DeprTangibleAssets-Opening")), 0, dtTableTaxoVariables.Select(strCondition)(0)("DeprTangibleAssets-Opening"))) > 0 Or Val(IIf(IsDBNull(dtTableTaxoVariables.Select(strCondition)(0)("DeprTangibleAssets-Closing")), 0, dtTableTaxoVariables.Select(strCondition)(0)("DeprTangibleAssets-Closing"))) > 0 Then
                                GoTo WriteRow
                            End If
                        End If
                    End If
                ElseIf blnAllMember Then
                    ' The previous-year AllMember row is written whenever any TangibleAssets fact
                    ' with the context id "I" plus the last four characters of strYearDetail, the
                    ' previous year's end, has been logged.
                    If strYearDetail = strPreviousYear And dtElementTaging.Select("ElementName ='TangibleAssets' And ContextRefence = '" & "I" & Strings.Right(strYearDetail, 4) & "'").Length > 0 Then
                        ' This jumps past the own-value tests, so the previous-year AllMember row
                        ' is written even when all its sums are zero.
                        GoTo WriteRow
                    End If

                End If

                ' Current-year raw rows get one more chance to qualify: the opening gross value
                ' only has to be present, not positive.
                If Not blnAllMember And Not blnSummation And Not blnParentSummation And strYearDetail = strFY Then  'for all member subclass(textiles-buildings) get details from instance
                    ' The first test uses the text of GrossTangibleAssets-Opening, so any non-NULL
                    ' value whose text is not empty, including 0, writes the row. For example, an
                    ' opening of 0 with every other total 0 still reaches WriteRow. A NULL opening
                    ' needs one of the positive-value tests.
                    If (IIf(IsDBNull(dtTable.Rows(intRow)("GrossTangibleAssets-Opening")), "", dtTable.Rows(intRow)("GrossTangibleAssets-Opening")).ToString <> "" Or Val(IIf(IsDBNull(dtTable.Rows(intRow)("NetCarrying-Opening")), 0, dtTable.Rows(intRow)("NetCarrying-Opening"))) > 0 Or Val(IIf(IsDBNull(dtTable.Rows(intRow)("NetCarrying-Closing")), 0, dtTable.Rows(intRow)("NetCarrying-Closing"))) > 0 Or Val(IIf(IsDBNull(dtTable.Rows(intRow)("GrossTangibleAssets-Opening")), 0, dtTable.Rows(intRow)("GrossTangibleAssets-Opening"))) > 0 Or Val(IIf(IsDBNull(dtTable.Rows(intRow)("GrossTangibleAssets-Closing")), 0, dtTable.Rows(intRow)("GrossTangibleAssets-Closing"))) > 0 Or Val(IIf(IsDBNull(dtTable.Rows(intRow)("DeprTangibleAssets-Opening")), 0, dtTable.Rows(intRow)("DeprTangibleAssets-Opening"))) > 0 Or Val(IIf(IsDBNull(dtTable.Rows(intRow)("DeprTangibleAssets-Closing")), 0, dtTable.Rows(intRow)("DeprTangibleAssets-Closing"))) > 0) Then
                        GoTo WriteRow
                    End If
                End If

                ' For class/subclass totals, the all-years row with the same class, member name
                ' (equal to the class) and subclass decides, using the same positive-total rule as
                ' raw rows.
                If blnSummation Then 'for group and subclass members
                    strCondition = "ClassesOfTangibleAssetsAxis ='" & dtTable.Rows(intRow)("ClassesOfTangibleAssetsAxis").ToString & "' "
                    strCondition = strCondition & " And MemberName ='" & dtTable.Rows(intRow)("MemberName").ToString & "' "
                    strCondition = strCondition & " And SubClassesOfTangibleAssetsAxis ='" & dtTable.Rows(intRow)("SubClassesOfTangibleAssetsAxis").ToString & "'"
                    If dtTableTaxoVariables.Select(strCondition).Length > 0 Then
                        If Val(IIf(IsDBNull(dtTableTaxoVariables.Select(strCondition)(0)("NetCarrying-Opening")), 0, dtTableTaxoVariables.Select(strCondition)(0)("NetCarrying-Opening"))) > 0 Or Val(IIf(IsDBNull(dtTableTaxoVariables.Select(strCondition)(0)("NetCarrying-Closing")), 0, dtTableTaxoVariables.Select(strCondition)(0)("NetCarrying-Closing"))) > 0 Or Val(IIf(IsDBNull(dtTableTaxoVariables.Select(strCondition)(0)("GrossTangibleAssets-Opening")), 0, dtTableTaxoVariables.Select(strCondition)(0)("GrossTangibleAssets-Opening"))) > 0 Or Val(IIf(IsDBNull(dtTableTaxoVariables.Select(strCondition)(0)("GrossTangibleAssets-Closing")), 0, dtTableTaxoVariables.Select(strCondition)(0)("GrossTangibleAssets-Closing"))) > 0 Or Val(IIf(IsDBNull(dtTableTaxoVariables.Select(strCondition)(0)("DeprTangibleAssets-Opening")), 0, dtTableTaxoVariables.Select(strCondition)(0)("DeprTangibleAssets-Opening"))) > 0 Or Val(IIf(IsDBNull(dtTableTaxoVariables.Select(strCondition)(0)("DeprTangibleAssets-Closing")), 0, dtTableTaxoVariables.Select(strCondition)(0)("DeprTangibleAssets-Closing"))) > 0 Then
                            GoTo WriteRow
                        End If
                    End If

                End If
                ' For parent totals, MemberName is the same constant on both sides, so the lookup
                ' pairs this subclass total with the all-years total of the same subclass.
                If blnParentSummation Then ''for groupsubclasses members
                    strCondition = " MemberName ='" & dtTable.Rows(intRow)("MemberName").ToString & "' "
                    strCondition = strCondition & " And SubClassesOfTangibleAssetsAxis ='" & dtTable.Rows(intRow)("SubClassesOfTangibleAssetsAxis").ToString & "'"
                    If dtTableTaxoVariables.Select(strCondition).Length > 0 Then
                        If Val(IIf(IsDBNull(dtTableTaxoVariables.Select(strCondition)(0)("NetCarrying-Opening")), 0, dtTableTaxoVariables.Select(strCondition)(0)("NetCarrying-Opening"))) > 0 Or Val(IIf(IsDBNull(dtTableTaxoVariables.Select(strCondition)(0)("NetCarrying-Closing")), 0, dtTableTaxoVariables.Select(strCondition)(0)("NetCarrying-Closing"))) > 0 Or Val(IIf(IsDBNull(dtTableTaxoVariables.Select(strCondition)(0)("GrossTangibleAssets-Opening")), 0, dtTableTaxoVariables.Select(strCondition)(0)("GrossTangibleAssets-Opening"))) > 0 Or Val(IIf(IsDBNull(dtTableTaxoVariables.Select(strCondition)(0)("GrossTangibleAssets-Closing")), 0, dtTableTaxoVariables.Select(strCondition)(0)("GrossTangibleAssets-Closing"))) > 0 Or Val(IIf(IsDBNull(dtTableTaxoVariables.Select(strCondition)(0)("DeprTangibleAssets-Opening")), 0, dtTableTaxoVariables.Select(strCondition)(0)("DeprTangibleAssets-Opening"))) > 0 Or Val(IIf(IsDBNull(dtTableTaxoVariables.Select(strCondition)(0)("DeprTangibleAssets-Closing")), 0, dtTableTaxoVariables.Select(strCondition)(0)("DeprTangibleAssets-Closing"))) > 0 Then
                            GoTo WriteRow
                        End If
                    End If
                End If

                ' This is the last test, on the row's own six totals. The empty Then branch falls
                ' through to WriteRow, and only a row with no positive total is skipped.
                If Val(IIf(IsDBNull(dtTable.Rows(intRow)("NetCarrying-Opening")), 0, dtTable.Rows(intRow)("NetCarrying-Opening"))) > 0 Or Val(IIf(IsDBNull(dtTable.Rows(intRow)("NetCarrying-Closing")), 0, dtTable.Rows(intRow)("NetCarrying-Closing"))) > 0 Or Val(IIf(IsDBNull(dtTable.Rows(intRow)("GrossTangibleAssets-Opening")), 0, dtTable.Rows(intRow)("GrossTangibleAssets-Opening"))) > 0 Or Val(IIf(IsDBNull(dtTable.Rows(intRow)("GrossTangibleAssets-Closing")), 0, dtTable.Rows(intRow)("GrossTangibleAssets-Closing"))) > 0 Or Val(IIf(IsDBNull(dtTable.Rows(intRow)("DeprTangibleAssets-Opening")), 0, dtTable.Rows(intRow)("DeprTangibleAssets-Opening"))) > 0 Or Val(IIf(IsDBNull(dtTable.Rows(intRow)("DeprTangibleAssets-Closing")), 0, dtTable.Rows(intRow)("DeprTangibleAssets-Closing"))) > 0 Then

                Else
                    GoTo NextRow
                End If
' Every kept row arrives here, either by a GoTo or by falling through the own-value test.
WriteRow:
                ' These are the default dimension pairs: the class axis with the row's member
                ' name, and the subclass axis with the row's subclass value.
                strMember1 = "ClassesOfTangibleAssetsAxis" ''Group Member
                strMember3 = "SubClassesOfTangibleAssetsAxis" ''Subclass Member
                strCarryingAmountAccumulatedDepreciationAndGrossCarryingAmountAxis = "CarryingAmountAccumulatedDepreciationAndGrossCarryingAmountAxis"

                ' Asterisks and surrounding spaces are removed, so a stored 'BuildingsMember*' is
                ' used as 'BuildingsMember' in contexts and member checks.
                strAmountMember = dtTable.Rows(intRow)("MemberName")
                strAmountMember = strAmountMember.Replace("*", "").Trim()
                ' AllMember rows have no class or subclass, so strMember2 and strMember4 are left
                ' untouched; the AllMember context calls do not pass them.
                If Not blnAllMember Then
                    strMember2 = strAmountMember
                    strMember4 = dtTable.Rows(intRow)("SubClassesOfTangibleAssetsAxis")
                End If
                ' Parent totals are dimensioned by subclass and by the split axis instead of by
                ' class. Example: subclass value S with strMemberDetails
                ' 'GrossCarryingAmountMember' gives the pairs (SubClassesOfTangibleAssetsAxis, S)
                ' and (CarryingAmountAccumulatedDepreciationAndGrossCarryingAmountAxis,
                ' GrossCarryingAmountMember).
                If blnParentSummation Then
                    strMember1 = strMember3
                    strMember2 = strMember4
                    strMember3 = strCarryingAmountAccumulatedDepreciationAndGrossCarryingAmountAxis
                    strMember4 = strMemberDetails
                End If
                ' When a condition column is named, a NULL or empty value in it drops the whole
                ' row before any column is examined.
                If strConitionElement <> "" Then
                    If IIf(IsDBNull(dtTable.Rows(intRow)(strConitionElement)), "", dtTable.Rows(intRow)(strConitionElement)) <> "" Then
                    Else
                        GoTo NextRow
                    End If
                End If
                ' These three members are left out of the class/subclass and parent totals. In
                ' parent mode strAmountMember is always 'CompanyTotalTangibleAssetsMember', so
                ' only summation rows can match here.
                If (blnSummation Or blnParentSummation) And strAmountMember = "FurnitureAndFixturesMember" Then GoTo NextRow
                If (blnSummation Or blnParentSummation) And strAmountMember = "LandMember" Then GoTo NextRow
                If (blnSummation Or blnParentSummation) And strAmountMember = "LeaseholdImprovementsMember" Then GoTo NextRow
                ' Each column is a candidate fact: its name decides the element, the period side
                ' and whether it belongs to the current member split.
                For intCol = 0 To dtTable.Columns.Count - 1
                    ' Both are reset per column so a decision from the previous column cannot
                    ' carry over.
                    blnMandatory = False
                    strFetchField = ""
                    strColumnName = dtTable.Columns(intCol).ColumnName
                    strColumnName = strColumnName.Replace("*", "").Trim()

                    ' This filters columns by member split. Carrying amount keeps Gross columns
                    ' plus three Depr movements; gross keeps everything except Depr columns;
                    ' accumulated depreciation keeps everything except Gross columns. Columns with
                    ' neither prefix pass every filter.
                    Select Case strMemberDetails
                        Case "CarryingAmountMember"
                            If strColumnName.StartsWith("Depr") Then
                                ' For the carrying amount, Depr balance columns are skipped
                                ' because each Gross column nets off its Depr twin below. Only the
                                ' depreciation, impairment and reversal movements are kept, since
                                ' the query has no Gross column that pairs with them.
                                If strColumnName = "DeprDepreciationTangibleAssets" Or strColumnName = "DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets" Or strColumnName = "DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets" Then
                                Else
                                    GoTo NextColumn
                                End If
                            End If
                        ' In the gross split no Depr column becomes a fact.
                        Case "GrossCarryingAmountMember"
                            If strColumnName.StartsWith("Depr") Then GoTo NextColumn
                        ' In the accumulated-depreciation split no Gross column becomes a fact.
                        Case "AccumulatedDepreciationAndImpairmentMember"
                            If strColumnName.StartsWith("Gross") Then GoTo NextColumn
                    End Select


                    'Skip if Closing values in previous filing
                    If strColumnName.EndsWith("-Closing") And strYearDetail = strPreviousYear Then GoTo NextColumn
                    'Fetch element name 
                    If strColumnName.EndsWith("-Opening") Then
                        ' '-Opening' is 8 characters, so 'GrossTangibleAssets-Opening' becomes
                        ' 'GrossTangibleAssets'. The period side is read again from strColumnName
                        ' when the context is chosen.
                        strFetchField = strColumnName.Substring(0, strColumnName.Length - 8)
                    ElseIf strColumnName.EndsWith("-Closing") Then
                        ' '-Closing' is also 8 characters, so opening and closing columns of one
                        ' balance map to the same element.
                        strFetchField = strColumnName.Substring(0, strColumnName.Length - 8)
                    ElseIf strColumnName.EndsWith("-Brought Forward") Then
                        ' '-Brought Forward' is 16 characters long.
                        strFetchField = strColumnName.Substring(0, strColumnName.Length - 16)
                    ElseIf strColumnName.EndsWith("-Carried to Balance Sheet") Then
                        ' '-Carried to Balance Sheet' is 25 characters long.
                        strFetchField = strColumnName.Substring(0, strColumnName.Length - 25)
                    Else
                        ' Movement columns such as GrossDisposalsTangibleAssets keep their full
                        ' name here.
                        strFetchField = strColumnName
                    End If

                    ' Replace removes every 'Gross' in the name, not only the prefix; for example,
                    ' 'GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets' becomes
                    ' 'AdditionsOtherThanThroughBusinessCombinationsTangibleAssets'. Gross and
                    ' Depr columns therefore map to the same element and differ only by the split
                    ' member in their context.
                    If strFetchField.StartsWith("Gross") Then strFetchField = strFetchField.Replace("Gross", "")
                    ' Only the leading four characters are cut, so 'DeprTangibleAssets' becomes
                    ' 'TangibleAssets'.
                    If strFetchField.StartsWith("Depr") Then strFetchField = strFetchField.Substring(4)
                    ' With the first-year-of-filing box checked, current-year -Opening columns
                    ' produce no facts; previous-year opening columns are still considered.
                    If strColumnName.EndsWith("-Opening") And strYearDetail = strFY And chkFirstYearOfFiling.Checked = True Then GoTo NextColumn

                    ' A column whose derived name has no dtTaxonomy row produces nothing; the
                    ' indexed lookups below rely on this check having passed.
                    If dtTaxonomy.Select("ElementName ='" & strFetchField & "'").Length = 0 Then GoTo NextColumn


                    ' The element's own prefix forms the tag name; for example, prefix p and
                    ' element TangibleAssets give 'p:TangibleAssets'.
                    strElementPrefix = dtTaxonomy.Select("ElementName='" & strFetchField & "'")(0)("Prefix")

                    ' Abstract elements never get a fact; the comparison is against the text
                    ' 'true'.
                    If dtTaxonomy.Select("ElementName='" & strFetchField & "'")(0)("Abstract") <> "true" Then
                        ' Elements listed in dtMandatory are written whatever their value,
                        ' including zero.
                        If dtMandatory.Select("ElementName='" & strFetchField & "'").Length > 0 Then
                            blnMandatory = True
                        End If
                        ' A non-mandatory element is written only when it carries information:
                        ' numeric types need an amount that rounds to non-zero, and text needs
                        ' content.
                        If blnMandatory = False Then
                            Select Case dtTaxonomy.Select("ElementName='" & strFetchField & "'")(0)("DataType")
                                Case "xbrli:monetaryItemType", "num:perShareItemType", "xbrli:sharesItemType", "num:percentItemType", "xbrli:decimalItemType", "xbrli:pureItemType"
                                    'if total data is zero  then row should be ignored
                                    Select Case strMemberDetails
                                        Case "CarryingAmountMember"
                                            If strColumnName = "DeprDepreciationTangibleAssets" Or strColumnName = "DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets" Or strColumnName = "DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets" Then
                                                ' In the carrying-amount split the three Depr
                                                ' movement columns count only on the depreciation
                                                ' side, so the positive side is 0.
                                                dblTanAssets = 0
                                            Else
                                                dblTanAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName)))
                                            End If

                                            ' On the depreciation side, additions, acquisitions
                                            ' and revaluation use 0, and the three Depr movements
                                            ' use the column itself. Any other column uses its
                                            ' Depr twin, found by replacing 'Gross' with 'Depr';
                                            ' for example, GrossTangibleAssets-Closing pairs with
                                            ' DeprTangibleAssets-Closing.
                                            If strColumnName = "GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets" Or strColumnName = "GrossAcquisitionsThroughBusinessCombinationsTangibleAssets" Or strColumnName = "GrossRevaluationIncreaseDecreaseTangibleAssets" Then
                                                dblDeprAssets = 0
                                            ElseIf strColumnName = "DeprDepreciationTangibleAssets" Or strColumnName = "DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets" Or strColumnName = "DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets" Then
                                                dblDeprAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName)))
                                            Else
                                                ' A column without 'Gross' in its name is unchanged
                                                ' by Replace, so it is subtracted from itself and
                                                ' nets to 0.
                                                dblDeprAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName.Replace("Gross", "Depr"))), 0, dtTable.Rows(intRow)(strColumnName.Replace("Gross", "Depr"))))
                                            End If
                                            ' Example: GrossTangibleAssets-Closing 1000 and
                                            ' DeprTangibleAssets-Closing 300 give 700.
                                            ' DeprDepreciationTangibleAssets 50 gives 0 - 50 =
                                            ' -50.
                                            ' GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets
                                            ' 200 gives 200.
                                            dblNetCarrying = dblTanAssets - dblDeprAssets
                                        Case "GrossCarryingAmountMember"
                                            ' For the gross and accumulated splits, the column's
                                            ' own value is tested.
                                            dblNetCarrying = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName)))
                                        Case "AccumulatedDepreciationAndImpairmentMember"
                                            dblNetCarrying = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName)))
                                    End Select
                                    ' Math.Round rounds halves to even, so 0.4 and 0.5 count as
                                    ' zero and skip the fact, while 0.6 or -0.6 writes it.
                                    ' Negative amounts are written as long as they round to
                                    ' non-zero.
                                    If Math.Round(dblNetCarrying) <> 0 Then
                                        blnMandatory = True
                                    End If
                                ' Non-numeric types are written whenever the element is reached,
                                ' except NatureOfOtherTangibleAssets, which needs a non-empty
                                ' value.
                                Case Else
                                    If strFetchField = "NatureOfOtherTangibleAssets" Then
                                        If IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), "", dtTable.Rows(intRow)(strColumnName)) <> "" Then
                                            blnMandatory = True
                                        End If
                                    Else
                                        blnMandatory = True
                                    End If
                            End Select
                        End If
                        ' These movement and balance elements are forced on after the value test,
                        ' so they are written even at zero and even when the zero test above
                        ' rejected them.
                        Select Case strFetchField
                            Case "TangibleAssets", "ChangesInTangibleAssets", "AdditionsOtherThanThroughBusinessCombinationsTangibleAssets", "AcquisitionsThroughBusinessCombinationsTangibleAssets", "DepreciationTangibleAssets", "ImpairmentLossRecognisedInProfitOrLossTangibleAssets", "ReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets", "RevaluationIncreaseDecreaseTangibleAssets", "DisposalsTangibleAssetsThroughDemergers", "DisposalsTangibleAssetsOthers", "DisposalsTangibleAssets", "OtherAdjustmentsTangibleAssetsOthers", "OtherAdjustmentsTangibleAssets"
                                blnMandatory = True
                            Case Else
                                ' Exchange differences are forced for every split except
                                ' accumulated depreciation; there the value test above still
                                ' decides.
                                If strFetchField = "IncreaseDecreaseThroughNetExchangeDifferencesTangibleAssets" Then
                                    If strMemberDetails <> "AccumulatedDepreciationAndImpairmentMember" Then
                                        blnMandatory = True
                                    End If
                                End If
                        End Select
                        Select Case strAmountMember
                            Case "LandMember", "BuildingsMember", "PlantAndEquipmentMember", "FurnitureAndFixturesMember", "VehiclesMember", "OfficeEquipmentMember", "LeaseholdImprovementsMember", "OtherTangibleAssetsMember"
                                If strFetchField = "DepreciationTangibleAssets" Or strFetchField = "AdditionsOtherThanThroughBusinessCombinationsTangibleAssets" Then
                                    blnMandatory = True
                                End If
                            Case "OtherTangibleAssetsOthersMember", "LivestockMember", "'BridgesRoadsPortsCulvertsMember", "RailwaySidingsMember", "BooksPeriodicalsMember", "PlantationsMember", "MinesQuarriesMember"
                                If strFetchField = "DepreciationTangibleAssets" Or strFetchField = "AdditionsOtherThanThroughBusinessCombinationsTangibleAssets" Then
                                    blnMandatory = True
                                End If
                        End Select
                        ' This block has the final say on NatureOfOtherTangibleAssets and
                        ' overrides the earlier text rule. The element is written only for
                        ' OtherTangibleAssetsOthersMember rows with a non-empty value. It is never
                        ' written for summation or parent totals, or for any other member. It must
                        ' stay after the earlier blocks because it sets the flag last.
                        If strFetchField = "NatureOfOtherTangibleAssets" Then
                            If strAmountMember = "OtherTangibleAssetsOthersMember" Then
                                If IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), "", dtTable.Rows(intRow)(strColumnName)) <> "" Then
                                    blnMandatory = True
                                End If
                                If blnSummation Or blnParentSummation Then
                                    blnMandatory = False
                                End If
                            Else
                                blnMandatory = False
                            End If
                        End If

                        If blnParentSummation Or blnAllMember Then
                            Select Case strFetchField
                                Case "DepreciationTangibleAssets", "AdditionsOtherThanThroughBusinessCombinationsTangibleAssets", "ChangesInTangibleAssets"
                                    blnMandatory = True
                            End Select
                        End If

                        ' All the rules above collapse into this flag; from here the context is
                        ' chosen, and the fact is written and logged.
                        If blnMandatory Then
                            ' strCntxt is reset per fact. If the taxonomy PeriodType is neither
                            ' 'duration' nor 'instant', it stays empty and the fact is written
                            ' without a contextRef.
                            strCntxt = ""

                            ' Duration facts use 'D' plus the last four characters of
                            ' strYearDetail; a year detail ending 2012 gives 'D2012'.
                            If dtTaxonomy.Select("ElementName='" & strFetchField & "'")(0)("PeriodType") = "duration" Then
                                If blnAllMember Then
                                    If strMemberDetails = "CarryingAmountMember" Then
                                        ' The AllMember carrying amount is the undimensioned
                                        ' company total, so this call gets no axis or member and
                                        ' the id is the bare 'D2012' form with no suffix.
                                        CreateContextReferenceCYPY("D", Strings.Right(strYearDetail, 4), textWriter)
                                        strCntxt = "D" & Strings.Right(strYearDetail, 4)

                                    Else
                                        ' Other AllMember splits carry one dimension: the split
                                        ' axis with strMemberDetails as its member. The id is 'D'
                                        ' + year + '-' + strContext, as strContext stands after
                                        ' the call.
                                        CreateContextReferenceNew("D", Strings.Right(strYearDetail, 4), strTableName, strContext, textWriter, strMemberDetails, strCompPrefix, strCarryingAmountAccumulatedDepreciationAndGrossCarryingAmountAxis, strMemberDetails, "", "", "", "", "", "", False, "Tangible")
                                        strCntxt = "D" & Strings.Right(strYearDetail, 4) & "-" & strContext
                                    End If
                                ElseIf blnSummation And strMemberDetails = "CarryingAmountMember" Then
                                    ' Class/subclass totals for the carrying amount get two
                                    ' dimensions, class and subclass, with no split axis.
                                    CreateContextReferenceNew("D", Strings.Right(strYearDetail, 4), strTableName, strContext, textWriter, strMemberDetails, strCompPrefix, strMember1, strMember2, strMember3, strMember4, "", "", "", "", False, "Tangible")

                                    strCntxt = "D" & Strings.Right(strYearDetail, 4) & "-" & strContext

                                ElseIf blnParentSummation And strMemberDetails = "CarryingAmountMember" Then
                                    ' Parent totals for the carrying amount pass only the first
                                    ' pair, which after the reshuffle at WriteRow is the subclass
                                    ' axis and its value.
                                    CreateContextReferenceNew("D", Strings.Right(strYearDetail, 4), strTableName, strContext, textWriter, strMemberDetails, strCompPrefix, strMember1, strMember2, "", "", "", "", "", "", False, "Tangible")
                                    strCntxt = "D" & Strings.Right(strYearDetail, 4) & "-" & strContext
                                ElseIf blnParentSummation Then
                                    ' Parent totals for the gross or accumulated split use both
                                    ' reshuffled pairs: the subclass, then the split axis with
                                    ' strMemberDetails.
                                    CreateContextReferenceNew("D", Strings.Right(strYearDetail, 4), strTableName, strContext, textWriter, strMemberDetails, strCompPrefix, strMember1, strMember2, strMember3, strMember4, "", "", "", "", False, "Tangible")
                                    strCntxt = "D" & Strings.Right(strYearDetail, 4) & "-" & strContext
                                Else
                                    ' Raw rows, and summation rows for the gross or accumulated
                                    ' split, reach this branch. The carrying amount is dimensioned
                                    ' by class and subclass only; the other splits add the split
                                    ' axis as a third dimension.
                                    If strMemberDetails = "CarryingAmountMember" Then
                                        CreateContextReferenceNew("D", Strings.Right(strYearDetail, 4), strTableName, strContext, textWriter, strMemberDetails, strCompPrefix, strMember1, strMember2, strMember3, strMember4, "", "", "", "", False, "Tangible")
                                        strCntxt = "D" & Strings.Right(strYearDetail, 4) & "-" & strContext
                                    Else
                                        CreateContextReferenceNew("D", Strings.Right(strYearDetail, 4), strTableName, strContext, textWriter, strMemberDetails, strCompPrefix, strMember1, strMember2, strMember3, strMember4, strCarryingAmountAccumulatedDepreciationAndGrossCarryingAmountAxis, strMemberDetails, "", "", False, "Tangible")
                                        strCntxt = "D" & Strings.Right(strYearDetail, 4) & "-" & strContext
                                    End If

                                End If
                            ElseIf dtTaxonomy.Select("ElementName='" & strFetchField & "'")(0)("PeriodType") = "instant" Then
                                ' Opening and brought-forward balances use an instant context one
                                ' year earlier than strYearDetail.
                                If strColumnName.EndsWith("-Opening") Or strColumnName.EndsWith("-Brought Forward") Then
                                    If blnAllMember Then
                                        If strMemberDetails = "CarryingAmountMember" Then
                                            ' Strings.Right returns text, and subtracting 1 makes
                                            ' VB convert it to a number, so '2012' - 1 is 2011. A
                                            ' year detail that does not end in four digits raises
                                            ' an error that goes to PROC_ERR.
                                            CreateContextReferenceCYPY("I", Strings.Right(strYearDetail, 4) - 1, textWriter)

                                            ' Subtraction binds tighter than &, so this is "I" &
                                            ' 2011 = "I2011". For the AllMember carrying amount
                                            ' this is the bare id that a later previous-year
                                            ' AllMember call searches dtElementTaging for.
                                            strCntxt = "I" & Strings.Right(strYearDetail, 4) - 1
                                        Else
                                            CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4) - 1, strTableName, strContext, textWriter, strMemberDetails, strCompPrefix, strCarryingAmountAccumulatedDepreciationAndGrossCarryingAmountAxis, strMemberDetails, "", "", "", "", "", "", False, "Tangible")
                                            strCntxt = "I" & Strings.Right(strYearDetail, 4) - 1 & "-" & strContext
                                        End If

                                    ElseIf blnSummation And strMemberDetails = "CarryingAmountMember" Then
                                        CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4) - 1, strTableName, strContext, textWriter, strMemberDetails, strCompPrefix, strMember1, strMember2, strMember3, strMember4, "", "", "", "", False, "Tangible")
                                        strCntxt = "I" & Strings.Right(strYearDetail, 4) - 1 & "-" & strContext

                                    ElseIf blnParentSummation And strMemberDetails = "CarryingAmountMember" Then
                                        CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4) - 1, strTableName, strContext, textWriter, strMemberDetails, strCompPrefix, strMember1, strMember2, "", "", "", "", "", "", False, "Tangible")
                                        strCntxt = "I" & Strings.Right(strYearDetail, 4) - 1 & "-" & strContext

                                    ElseIf blnParentSummation Then

                                        CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4) - 1, strTableName, strContext, textWriter, strMemberDetails, strCompPrefix, strMember1, strMember2, strMember3, strMember4, "", "", "", "", False, "Tangible")
                                        strCntxt = "I" & Strings.Right(strYearDetail, 4) - 1 & "-" & strContext
                                    Else
                                        If strMemberDetails = "CarryingAmountMember" Then
                                            CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4) - 1, strTableName, strContext, textWriter, strMemberDetails, strCompPrefix, strMember1, strMember2, strMember3, strMember4, "", "", "", "", False, "Tangible")
                                            strCntxt = "I" & Strings.Right(strYearDetail, 4) - 1 & "-" & strContext
                                        Else
                                            CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4) - 1, strTableName, strContext, textWriter, strMemberDetails, strCompPrefix, strMember1, strMember2, strMember3, strMember4, strCarryingAmountAccumulatedDepreciationAndGrossCarryingAmountAxis, strMemberDetails, "", "", False, "Tangible")
                                            strCntxt = "I" & Strings.Right(strYearDetail, 4) - 1 & "-" & strContext
                                        End If
                                    End If


                                Else ''For Balance Sheet Items
                                    ' Closing columns and instant columns without an opening
                                    ' suffix use the year itself, for example 'I2012'.
                                    If blnAllMember Then
                                        If strMemberDetails = "CarryingAmountMember" Then
                                            ' The undimensioned AllMember carrying amount gets the
                                            ' bare 'I' + year id.
                                            CreateContextReferenceCYPY("I", Strings.Right(strYearDetail, 4), textWriter)

                                            strCntxt = "I" & Strings.Right(strYearDetail, 4)
                                        Else
                                            CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4), strTableName, strContext, textWriter, strMemberDetails, strCompPrefix, strCarryingAmountAccumulatedDepreciationAndGrossCarryingAmountAxis, strMemberDetails, "", "", "", "", "", "", False, "Tangible")
                                            strCntxt = "I" & Strings.Right(strYearDetail, 4) & "-" & strContext

                                        End If
                                    ElseIf blnSummation And strMemberDetails = "CarryingAmountMember" Then
                                        CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4), strTableName, strContext, textWriter, strMemberDetails, strCompPrefix, strMember1, strMember2, strMember3, strMember4, "", "", "", "", False, "Tangible")
                                        strCntxt = "I" & Strings.Right(strYearDetail, 4) & "-" & strContext

                                    ElseIf blnParentSummation And strMemberDetails = "CarryingAmountMember" Then
                                        CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4), strTableName, strContext, textWriter, strMemberDetails, strCompPrefix, strMember1, strMember2, "", "", "", "", "", "", False, "Tangible")
                                        strCntxt = "I" & Strings.Right(strYearDetail, 4) & "-" & strContext
                                    ElseIf blnParentSummation Then

                                        CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4), strTableName, strContext, textWriter, strMemberDetails, strCompPrefix, strMember1, strMember2, strMember3, strMember4, "", "", "", "", False, "Tangible")
                                        strCntxt = "I" & Strings.Right(strYearDetail, 4) & "-" & strContext
                                    Else

                                        If strMemberDetails = "CarryingAmountMember" Then
                                            CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4), strTableName, strContext, textWriter, strMemberDetails, strCompPrefix, strMember1, strMember2, strMember3, strMember4, "", "", "", "", False, "Tangible")
                                            strCntxt = "I" & Strings.Right(strYearDetail, 4) & "-" & strContext
                                        Else
                                            CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4), strTableName, strContext, textWriter, strMemberDetails, strCompPrefix, strMember1, strMember2, strMember3, strMember4, strCarryingAmountAccumulatedDepreciationAndGrossCarryingAmountAxis, strMemberDetails, "", "", False, "Tangible")
                                            strCntxt = "I" & Strings.Right(strYearDetail, 4) & "-" & strContext
                                        End If
                                    End If

                                End If
                            End If

                            ' A fact is written only when no fact for this element and context id
                            ' is already in dtElementTaging. The log spans every call that shares
                            ' it, so a later row or schedule producing the same element and
                            ' context is skipped.
                            Select Case dtElementTaging.Select("ElementName ='" & strFetchField & "' And ContextRefence ='" & strCntxt & "'").Length
                                Case 0

                                    ' The counter is bumped before use, so the first fact gets
                                    ' TAG(n+1), where n is the caller's value, and lnTAG ends at
                                    ' the last id used.
                                    lnTAG = lnTAG + 1
                                    textWriter.WriteStartElement(strElementPrefix & ":" & strFetchField)
                                    blnWrittenStartElement = True


                                    ' This id is also stored in the TAGName column of the log.
                                    textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)


                                    ' Monetary and shares facts take the caller's strDecimals,
                                    ' percent uses '4', decimal and pure use '2', and per-share
                                    ' uses 'INF'. Any other data type gets no decimals attribute.
                                    Select Case dtTaxonomy.Select("ElementName='" & strFetchField & "'")(0)("DataType")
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


                                    ' contextRef is omitted only when no context was chosen above.
                                    If strCntxt <> "" Then textWriter.WriteAttributeString("contextRef", strCntxt)

                                    'Write the data as an attribute contextref
                                    Select Case dtTaxonomy.Select("ElementName='" & strFetchField & "'")(0)("DataType")
                                        ' Monetary facts carry unit INR, and the value goes
                                        ' through ConvertToActualAmount with
                                        ' strCompanyLevelsOfRounding; the other numeric types
                                        ' write the number without that conversion.
                                        Case "xbrli:monetaryItemType"
                                            textWriter.WriteAttributeString("unitRef", "INR")


                                            Select Case strMemberDetails
                                                Case "CarryingAmountMember"
                                                    If strColumnName = "DeprDepreciationTangibleAssets" Or strColumnName = "DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets" Or strColumnName = "DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets" Then
                                                        ' strTanAssets and strDeprAssets are Strings, so
                                                        ' each number is turned into text here and parsed
                                                        ' back with Val when subtracted.
                                                        strTanAssets = 0
                                                    Else
                                                        strTanAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName)))
                                                    End If

                                                    If strColumnName = "GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets" Or strColumnName = "GrossAcquisitionsThroughBusinessCombinationsTangibleAssets" Or strColumnName = "GrossRevaluationIncreaseDecreaseTangibleAssets" Then
                                                        strDeprAssets = 0
                                                    ElseIf strColumnName = "DeprDepreciationTangibleAssets" Or strColumnName = "DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets" Or strColumnName = "DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets" Then
                                                        strDeprAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName)))
                                                    Else
                                                        strDeprAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName.Replace("Gross", "Depr"))), 0, dtTable.Rows(intRow)(strColumnName.Replace("Gross", "Depr"))))
                                                    End If
                                                    ' This writes the same net as the value test: 1000
                                                    ' gross minus 300 depreciation writes the converted
                                                    ' 700.
                                                    textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(strTanAssets) - Val(strDeprAssets)))
                                                Case "GrossCarryingAmountMember"
                                                    ' In the gross split a negative TangibleAssets
                                                    ' balance is written as 0; negative movements are
                                                    ' written as they are.
                                                    If strFetchField = "TangibleAssets" And Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName))) < 0 Then
                                                        textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, 0))
                                                    Else
                                                        textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName)))))
                                                    End If
                                                Case "AccumulatedDepreciationAndImpairmentMember"
                                                    ' In the accumulated split a negative TangibleAssets
                                                    ' balance is written as 0; other elements keep their
                                                    ' sign.
                                                    If strFetchField = "TangibleAssets" And Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName))) < 0 Then
                                                        textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, 0))
                                                    Else
                                                        textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName)))))
                                                    End If
                                            End Select
                                        ' Decimal facts reuse unit INR and write the net or raw
                                        ' value with no rounding conversion.
                                        Case "xbrli:decimalItemType"
                                            textWriter.WriteAttributeString("unitRef", "INR")

                                            Select Case strMemberDetails
                                                Case "CarryingAmountMember"
                                                    If strColumnName = "DeprDepreciationTangibleAssets" Or strColumnName = "DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets" Or strColumnName = "DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets" Then
                                                        strTanAssets = 0
                                                    Else
                                                        strTanAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName)))
                                                    End If

                                                    If strColumnName = "GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets" Or strColumnName = "GrossAcquisitionsThroughBusinessCombinationsTangibleAssets" Or strColumnName = "GrossRevaluationIncreaseDecreaseTangibleAssets" Then
                                                        strDeprAssets = 0
                                                    ElseIf strColumnName = "DeprDepreciationTangibleAssets" Or strColumnName = "DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets" Or strColumnName = "DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets" Then
                                                        strDeprAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName)))
                                                    Else
                                                        strDeprAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName.Replace("Gross", "Depr"))), 0, dtTable.Rows(intRow)(strColumnName.Replace("Gross", "Depr"))))
                                                    End If
                                                    textWriter.WriteString(Val(strTanAssets) - Val(strDeprAssets))
                                                Case "GrossCarryingAmountMember"
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName))))
                                                Case "AccumulatedDepreciationAndImpairmentMember"
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName))))
                                            End Select
                                        ' Per-share facts use unit INRPerShare with the same
                                        ' net-or-raw rule.
                                        Case "num:perShareItemType"
                                            textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                            Select Case strMemberDetails
                                                Case "CarryingAmountMember"
                                                    If strColumnName = "DeprDepreciationTangibleAssets" Or strColumnName = "DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets" Or strColumnName = "DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets" Then
                                                        strTanAssets = 0
                                                    Else
                                                        strTanAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName)))
                                                    End If

                                                    If strColumnName = "GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets" Or strColumnName = "GrossAcquisitionsThroughBusinessCombinationsTangibleAssets" Or strColumnName = "GrossRevaluationIncreaseDecreaseTangibleAssets" Then
                                                        strDeprAssets = 0
                                                    ElseIf strColumnName = "DeprDepreciationTangibleAssets" Or strColumnName = "DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets" Or strColumnName = "DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets" Then
                                                        strDeprAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName)))
                                                    Else
                                                        strDeprAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName.Replace("Gross", "Depr"))), 0, dtTable.Rows(intRow)(strColumnName.Replace("Gross", "Depr"))))
                                                    End If
                                                    textWriter.WriteString(Val(strTanAssets) - Val(strDeprAssets))
                                                Case "GrossCarryingAmountMember"
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName))))
                                                Case "AccumulatedDepreciationAndImpairmentMember"
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName))))
                                            End Select
                                        ' The stored number is multiplied by 0.01, so 12.5 is
                                        ' written as 0.125, with unit Pure.
                                        Case "num:percentItemType"
                                            textWriter.WriteAttributeString("unitRef", "Pure")
                                            Select Case strMemberDetails
                                                Case "CarryingAmountMember"
                                                    If strColumnName = "DeprDepreciationTangibleAssets" Or strColumnName = "DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets" Or strColumnName = "DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets" Then
                                                        strTanAssets = 0
                                                    Else
                                                        strTanAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName)))
                                                    End If

                                                    If strColumnName = "GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets" Or strColumnName = "GrossAcquisitionsThroughBusinessCombinationsTangibleAssets" Or strColumnName = "GrossRevaluationIncreaseDecreaseTangibleAssets" Then
                                                        strDeprAssets = 0
                                                    ElseIf strColumnName = "DeprDepreciationTangibleAssets" Or strColumnName = "DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets" Or strColumnName = "DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets" Then
                                                        strDeprAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName)))
                                                    Else
                                                        strDeprAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName.Replace("Gross", "Depr"))), 0, dtTable.Rows(intRow)(strColumnName.Replace("Gross", "Depr"))))
                                                    End If
                                                    textWriter.WriteString((Val(strTanAssets) - Val(strDeprAssets)) * 0.01)
                                                Case "GrossCarryingAmountMember"
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName))) * 0.01)
                                                Case "AccumulatedDepreciationAndImpairmentMember"
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName))) * 0.01)
                                            End Select
                                        ' Pure values are scaled by 0.01 exactly like percentages.
                                        Case "xbrli:pureItemType"
                                            textWriter.WriteAttributeString("unitRef", "Pure")
                                            Select Case strMemberDetails
                                                Case "CarryingAmountMember"
                                                    If strColumnName = "DeprDepreciationTangibleAssets" Or strColumnName = "DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets" Or strColumnName = "DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets" Then
                                                        strTanAssets = 0
                                                    Else
                                                        strTanAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName)))
                                                    End If

                                                    If strColumnName = "GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets" Or strColumnName = "GrossAcquisitionsThroughBusinessCombinationsTangibleAssets" Or strColumnName = "GrossRevaluationIncreaseDecreaseTangibleAssets" Then
                                                        strDeprAssets = 0
                                                    ElseIf strColumnName = "DeprDepreciationTangibleAssets" Or strColumnName = "DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets" Or strColumnName = "DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets" Then
                                                        strDeprAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName)))
                                                    Else
                                                        strDeprAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName.Replace("Gross", "Depr"))), 0, dtTable.Rows(intRow)(strColumnName.Replace("Gross", "Depr"))))
                                                    End If
                                                    textWriter.WriteString((Val(strTanAssets) - Val(strDeprAssets)) * 0.01)
                                                Case "GrossCarryingAmountMember"
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName))) * 0.01)
                                                Case "AccumulatedDepreciationAndImpairmentMember"
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName))) * 0.01)
                                            End Select
                                        ' Share counts use unit Shares and are written unscaled.
                                        Case "xbrli:sharesItemType"
                                            textWriter.WriteAttributeString("unitRef", "Shares")
                                            Select Case strMemberDetails
                                                Case "CarryingAmountMember"
                                                    If strColumnName = "DeprDepreciationTangibleAssets" Or strColumnName = "DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets" Or strColumnName = "DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets" Then
                                                        strTanAssets = 0
                                                    Else
                                                        strTanAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName)))
                                                    End If

                                                    If strColumnName = "GrossAdditionsOtherThanThroughBusinessCombinationsTangibleAssets" Or strColumnName = "GrossAcquisitionsThroughBusinessCombinationsTangibleAssets" Or strColumnName = "GrossRevaluationIncreaseDecreaseTangibleAssets" Then
                                                        strDeprAssets = 0
                                                    ElseIf strColumnName = "DeprDepreciationTangibleAssets" Or strColumnName = "DeprImpairmentLossRecognisedInProfitOrLossTangibleAssets" Or strColumnName = "DeprReversalOfImpairmentLossRecognisedInProfitOrLossTangibleAssets" Then
                                                        strDeprAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName)))
                                                    Else
                                                        strDeprAssets = Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName.Replace("Gross", "Depr"))), 0, dtTable.Rows(intRow)(strColumnName.Replace("Gross", "Depr"))))
                                                    End If
                                                    textWriter.WriteString(Val(strTanAssets) - Val(strDeprAssets))
                                                Case "GrossCarryingAmountMember"
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName))))
                                                Case "AccumulatedDepreciationAndImpairmentMember"
                                                    textWriter.WriteString(Val(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), 0, dtTable.Rows(intRow)(strColumnName))))
                                            End Select
                                        ' A new WebBrowser is created for every text-block fact,
                                        ' even when the fallback that uses it is not taken.
                                        Case "nonnum:textBlockItemType"
                                            objSheet = New WebBrowser

                                            ' Values starting with '{\' are loaded as RTF and
                                            ' anything else as plain text; both are then read back
                                            ' through rDisclosure.Rtf.
                                            If IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), "", dtTable.Rows(intRow)(strColumnName)).ToString.StartsWith("{\") Then
                                                rDisclosure.Rtf = IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), "", dtTable.Rows(intRow)(strColumnName))
                                            Else
                                                rDisclosure.Text = IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), "", dtTable.Rows(intRow)(strColumnName))
                                            End If
                                            ' A blank text block leaves the element with no
                                            ' content, but the fact is still closed and logged.
                                            If rDisclosure.Text.Trim() <> "" Then
                                                ' ConvertToHTML.ConvertToHTMLFile is tried first;
                                                ' the RTFtoHTML path runs only when it returns
                                                ' blank.
                                                If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim() = "" Then
                                                    r_RTBReceiver = New RTFtoHTML()
                                                    r_RTBReceiver.rtf = rDisclosure.Rtf


                                                    ' The HTML goes to a Temp folder under the
                                                    ' application folder, with lnDisclosure in the file
                                                    ' name, so each fallback text block gets its own
                                                    ' file. The Temp folder must already exist, or
                                                    ' WriteAllText fails into PROC_ERR.
                                                    IO.File.WriteAllText(System.Windows.Forms.Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm", r_RTBReceiver.html)
                                                    objSheet.Visible = False
                                                    objSheet.Navigate(System.Windows.Forms.Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm")
                                                    ' Application.DoEvents pumps messages until the
                                                    ' hidden browser finishes loading, so DocumentText
                                                    ' is read only after that.
                                                    Do While objSheet.ReadyState <> WebBrowserReadyState.Complete
                                                        Application.DoEvents()
                                                    Loop

                                                    ' XmlTextWriter.WriteString escapes markup
                                                    ' characters, so the HTML is stored as escaped text
                                                    ' inside the element.
                                                    textWriter.WriteString(objSheet.DocumentText)
                                                    ' The counter is incremented after use, which keeps
                                                    ' file names distinct across text blocks and across
                                                    ' calls.
                                                    lnDisclosure = lnDisclosure + 1
                                                    objSheet.Stop()
                                                    objSheet.Dispose()

                                                Else

                                                    ' The primary conversion's HTML passes through
                                                    ' CleanHtml before it is written.
                                                    textWriter.WriteString(CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                                End If
                                            End If
                                            objSheet.Dispose()
                                        Case Else 'For all other data type write the values present to the file

                                            ' Every other data type writes the trimmed text
                                            ' through ReplaceSpecialCharacter; a NULL value
                                            ' becomes an empty element.
                                            textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dtTable.Rows(intRow)(strColumnName)), "", dtTable.Rows(intRow)(strColumnName))).Trim))
                                    End Select
                                    ' Closing the element and clearing the flag together keeps
                                    ' PROC_ERR from closing it a second time.
                                    textWriter.WriteEndElement()
                                    blnWrittenStartElement = False

                                    'Keep track of the elements written to the instance
                                    dr = dtElementTaging.NewRow
                                    ' The log row records the element, tag id, context id, source
                                    ' table and company. The duplicate check and both
                                    ' previous-year checks read ElementName and ContextRefence
                                    ' from it.
                                    dr("ElementName") = strFetchField
                                    dr("TAGName") = "TAG" & lnTAG.ToString
                                    dr("ContextRefence") = strCntxt
                                    dr("TableName") = strTableName
                                    dr("CompanyID") = intCompanyID
                                    dtElementTaging.Rows.Add(dr)
                                ' An element already written in this context is skipped without
                                ' any message.
                                Case Else
                            End Select
                        End If
                    End If
' Every skipped column jumps here, and a column whose blnMandatory stays False falls through to
' it.
NextColumn:
                Next
            End If
' Rows rejected by the value tests, by the condition column or by the member exclusions land here.
NextRow:
        Next
PROC_EXIT:
        ' This is the normal exit; the connection is left open for the next schedule.
        Exit Sub
PROC_ERR:
        ' The raw error text is shown first, then a second box naming the table.
        MsgBox(Err.Description)
        ' If the failure happened between the start and end of a fact, the element is closed so
        ' the rest of the instance document stays well-formed; that fact is not logged.
        If blnWrittenStartElement Then
            textWriter.WriteEndElement()
        End If
        MsgBox("There is some problem in writing the " & strTableName & vbCrLf & "Error : " & Err.Description, MsgBoxStyle.Information)
        ' Resume clears the error and leaves the method. Rows after the failing one are not
        ' written, and the caller gets no sign of the failure beyond the message boxes.
        Resume PROC_EXIT
    End Sub

End Class
