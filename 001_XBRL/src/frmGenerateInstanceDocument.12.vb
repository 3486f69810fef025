' Writes the share-capital facts held in one database table into an XBRL instance document through
' the XmlTextWriter it is given. It loads the table's rows for the current company, FY and report
' type twice: once for the requested year detail and once across all year details. It then walks
' every share-class column and every element row in that column. For each pair it decides whether
' to write a fact, builds or reuses a context on the classes-of-share-capital axis, and writes the
' element with its id, decimals, contextRef and unit. Each written fact is recorded in
' dtElementTaging so that the same element and context pair is not written twice. The form-level
' connection, dtTaxonomy, dtMandatory, the lnTAG counter and lnDisclosure are shared with the rest
' of the form, and dtTaxonomy must already be loaded.
Imports System.Xml
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' strTableName names the sheet table to read, and it is also used in the error message and in
    ''' the tagging record. strYearDetail selects that table's rows and supplies the year, taken
    ''' from its last four characters, for every context. lnTAG is passed ByRef so the TAG numbering
    ''' carries on from call to call. strDecimals becomes the decimals attribute for monetary and
    ''' shares items only.
    ''' </summary>
    Private Sub WriteShareCapitaldetails(ByVal strTableName As String, ByRef textWriter As XmlTextWriter, ByRef lnTAG As Long, ByVal strDecimals As String, ByVal strStartElement As String, ByVal strYearDetail As String, Optional ByVal intRowRef As Integer = 0)
        ' Any runtime error jumps to ErrLabel. The handler closes an open element and shows a
        ' message, and the rest of this table is not written. Facts already written for earlier
        ' rows and columns stay in the document.
        On Error GoTo ErrLabel
        Dim ds As New DataSet
        Dim RdoTable As DataTable = New DataTable
        Dim ds2 As New DataSet
        Dim RdoTable2 As DataTable = New DataTable
        Dim Da As SqlClient.SqlDataAdapter
        Dim Da2 As SqlClient.SqlDataAdapter
        Dim DR As DataRow
        ' True only while a start tag is open. The error handler reads it to know whether it must
        ' close that tag.
        Dim StartElemnt As Boolean
        ' Declared at method scope, not inside the text-block branch, so that the error handler
        ' can dispose a browser that was created before the failure.
        Dim objWB As System.Windows.Forms.WebBrowser = Nothing
        ' Reuses the form-level connection. A new connection is built and opened from
        ' strRegConnectionString only when the current one is closed or broken.
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If
        Dim i As Integer
        Dim l As Integer
        Dim strColumnName As String
        Dim strElementName As String
        Dim strPrefix As String
        Dim strContextName As String
        Dim sharepublicissueongoing As Double
        Dim cntsharepublicissueongoing As Integer
        Dim sharebonusissueongoing As Double
        Dim cntsharebonusissueongoing As Integer
        Dim sharerightsissueongoing As Double
        Dim cntsharerightsissueongoing As Integer
        Dim shareprivateplacementissueongoing As Double
        Dim cntshareprivateplacementissueongoing As Integer
        Dim sharepreferentialissueongoing As Double
        Dim cntsharepreferentialissueongoing As Integer
        Dim shareconversionissueongoing As Double
        Dim cntshareconversionissueongoing As Integer
        Dim sharecontractotherthancashongoing As Double
        Dim cntsharecontractotherthancashongoing As Integer
        Dim shareamalgamationissueongoing As Double
        Dim cntshareamalgamationissueongoing As Integer
        ' The table name cannot be a SQL parameter, so it is put into the text inside brackets,
        ' while the filter values are bound as parameters. A Nothing FY or year detail is sent as
        ' an empty string. Ordering by ID keeps the sheet's row order, and facts are written in
        ' that order.
        StrSql = "Select * From [" & strTableName & "] Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType And YearDetail = @YearDetail Order by ID"
        Da = New SqlClient.SqlDataAdapter(StrSql, cnTpXBRL)
        Da.SelectCommand.Parameters.AddWithValue("@CompanyID", intCompanyID)
        Da.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        Da.SelectCommand.Parameters.AddWithValue("@ReportType", intNatureOfReport)
        Da.SelectCommand.Parameters.AddWithValue("@YearDetail", If(strYearDetail, ""))
        ' RdoTable holds only the rows for the requested year detail. All written values come from
        ' this table.
        Da.Fill(ds, "strTableName")
        RdoTable = ds.Tables("strTableName")
        Dim strSqlnew As String
        ' This query leaves out the YearDetail filter, so RdoTable2 holds the rows of every year
        ' detail for the company, FY and report type. It is used only for the cross-year sums that
        ' decide whether issue and buy-back elements are written.
        strSqlnew = "Select * From [" & strTableName & "] Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType Order by ID"
        Da2 = New SqlClient.SqlDataAdapter(strSqlnew, cnTpXBRL)
        Da2.SelectCommand.Parameters.AddWithValue("@CompanyID", intCompanyID)
        Da2.SelectCommand.Parameters.AddWithValue("@FY", If(strFY, ""))
        Da2.SelectCommand.Parameters.AddWithValue("@ReportType", intNatureOfReport)
        Da2.Fill(ds2, "strTableName")
        RdoTable2 = ds2.Tables("strTableName")
        Dim strContextRefYear As String
        ' This axis name and its prefix are passed to CreateContextReferenceNew. Each share-class
        ' column then becomes a member on this axis in its context.
        strContextRefYear = "ClassesOfShareCapitalAxis"
        Dim strPrefixAxis As String
        ' Indexing with (0) raises an error if the taxonomy has no row for the axis. The handler
        ' then reports it, and nothing from this table is written.
        strPrefixAxis = dtTaxonomy.Select("ElementName='ClassesOfShareCapitalAxis'")(0).Item("Prefix")
        Dim boolWrite As Boolean
        Dim strHeaderName As String = ""
        Dim strContextRef As String
        ' Outer loop over columns. Only columns whose name ends in "Member" hold share-class
        ' values; any other column, such as ID or ElementName, is passed over.
        For i = 0 To RdoTable.Columns.Count - 1
            If RdoTable.Columns(i).ColumnName.EndsWith("Member") Then
                strColumnName = RdoTable.Columns(i).ColumnName
                ' A "*" marker is removed from the column name, and the cleaned name is the one
                ' used to read every cell below.
                strColumnName = strColumnName.Replace("*", "").Trim
                ' A class column is processed only when the table has a "TypeOfShare *" row and
                ' that row holds a non-empty value for the column. A class with no type entered
                ' produces no facts at all.
                If RdoTable.Select("ElementName='TypeOfShare *'").Length > 0 Then
                    If IIf(IsDBNull(RdoTable.Select("ElementName='TypeOfShare *'")(0).Item(strColumnName)), "", RdoTable.Select("ElementName='TypeOfShare *'")(0).Item(strColumnName)) <> "" Then
                        ' Inner loop over the element rows in ID order. Each row is one sheet
                        ' line, identified by its ElementName label.
                        For l = 0 To RdoTable.Rows.Count - 1
                            ' Reset for every row, so a decision made for one element never
                            ' carries over to the next.
                            boolWrite = False
                            strHeaderName = ""
                            strElementName = RdoTable.Rows(l).Item("ElementName")
                            ' Labels can carry a "*" marker, which is removed before the suffix
                            ' tests and taxonomy lookups.
                            strElementName = strElementName.Replace("*", "").Trim
                            ' When this call is for the previous-year detail, closing rows are
                            ' skipped.
                            If strElementName.EndsWith("-Closing") And strYearDetail = strPreviousYear Then       'Don't write closing values for Previous Year
                                Continue For
                            End If
                            ' The suffix is cut off to get the taxonomy element name. The lengths
                            ' 8, 8, 16 and 25 are the lengths of "-Opening", "-Closing", "-Brought
                            ' Forward" and "-Carried to Balance Sheet". For example,
                            ' "NumberOfSharesOutstanding-Opening" gives
                            ' "NumberOfSharesOutstanding". The suffix is still kept in
                            ' strElementName for choosing the period later.
                            If strElementName.EndsWith("-Opening") Then 'Opening Values
                                strHeaderName = strElementName.Substring(0, strElementName.Length - 8)
                            ElseIf strElementName.EndsWith("-Closing") Then 'Closing Values
                                strHeaderName = strElementName.Substring(0, strElementName.Length - 8)
                            ElseIf strElementName.EndsWith("-Brought Forward") Then 'Opening Values
                                strHeaderName = strElementName.Substring(0, strElementName.Length - 16)
                            ElseIf strElementName.EndsWith("-Carried to Balance Sheet") Then 'Closing Values
                                strHeaderName = strElementName.Substring(0, strElementName.Length - 25)
                            Else
                                strHeaderName = strElementName
                            End If
                            ' Opening rows are dropped only when this call is for the current FY
                            ' detail and the first-year-of-filing box is ticked.
                            If (strElementName.EndsWith("-Opening")) And (strYearDetail = strFY) And chkFirstYearOfFiling.Checked = True Then
                                Continue For ' Don't write opening values for First Year of Filling
                            End If
                            ' A label with no matching taxonomy element is skipped. This check
                            ' must come before the (0) lookups below, which would otherwise raise
                            ' an error.
                            If dtTaxonomy.Select("ElementName ='" & strHeaderName & "'").Length = 0 Then Continue For

                            ' The prefix becomes the namespace prefix of the written element, as
                            ' in prefix:ElementName.
                            strPrefix = dtTaxonomy.Select("ElementName='" & strHeaderName & "'")(0).Item("Prefix")

                            ' Abstract elements are never written. The test is an exact text
                            ' comparison with "true", so any other text counts as not abstract.
                            If dtTaxonomy.Select("ElementName='" & strHeaderName & "'")(0).Item("Abstract") <> "true" Then   'Element is abstract then don't write It.
                                'Write Element using Suitable Context with Unit Attribute
                                'Get Details of Mandatory 

                                If dtMandatory.Select("ElementName='" & strHeaderName & "'").Length > 0 Then 'Element is Mandatory
                                    ' A mandatory element is marked for writing whatever its cell
                                    ' holds. If such a numeric cell is empty, it is later written
                                    ' as 0, because Val of the substituted 0 is 0.
                                    boolWrite = True
                                End If
                                ' Non-mandatory elements need a value. An empty or DBNull cell is
                                ' never marked here, and for the numeric types listed below, a
                                ' zero value is not marked either.
                                If boolWrite = False Then
                                    If IIf(IsDBNull(RdoTable.Rows(l).Item(strColumnName)), "", RdoTable.Rows(l).Item(strColumnName)) <> "" Then    'Value Exists for the Head so Write Element
                                        Select Case dtTaxonomy.Select("ElementName='" & strHeaderName & "'")(0).Item("DataType")
                                            ' For these types a value of zero is treated as not
                                            ' reported. Val reads only a leading number, so
                                            ' "12abc" gives 12 and "abc" gives 0. Types not listed
                                            ' here count as non-numeric and are written whenever
                                            ' the cell is not empty.
                                            Case "xbrli:monetaryItemType", "num:perShareItemType", "xbrli:sharesItemType", "num:percentItemType", "xbrli:decimalItemType", "xbrli:pureItemType"
                                                If Val(IIf(IsDBNull(RdoTable.Rows(l).Item(strColumnName)), 0, RdoTable.Rows(l).Item(strColumnName))) <> 0 Then     'If value is nonzero then write
                                                    boolWrite = True
                                                End If
                                            Case Else                   'Write Nonnumeric values
                                                boolWrite = True
                                        End Select
                                    End If
                                End If

                                ' This Select runs after the mandatory and value test and
                                ' overrides it for the headers it lists. It can switch off a
                                ' mandatory element or switch on an empty one. Headers not listed
                                ' keep the earlier result.
                                Select Case strHeaderName
                                    Case "ApplicationMoneyReceivedForAllotmentOfSecuritiesAndDueForRefundAndInterestAccruedThereon"
                                        ' Always written for every class column, even when the
                                        ' cell is empty.
                                        boolWrite = True 'Write the element as it is member based element
                                    Case "DecreaseInAmountOfSharesRedeemed"
                                        ' For Equity columns this amount is never written, even
                                        ' when it is mandatory or has a value. For every other
                                        ' class it is always written.
                                        If strColumnName.StartsWith("Equity") Then
                                            boolWrite = False
                                        Else
                                            boolWrite = True
                                        End If
                                    Case "NumberOfSharesRedeemed" 'Number Of Shares Redeemed is directly related to Amount of shares Redeemed
                                        ' For Equity columns the number redeemed is written only
                                        ' when this year's NumberOfSharesRedeemed cell for the
                                        ' column is above zero. A missing row or an empty cell
                                        ' counts as zero. Other classes always write it.
                                        If strColumnName.StartsWith("Equity") Then
                                            If RdoTable.Select("ElementName='NumberOfSharesRedeemed'").Length > 0 Then
                                                If Val(IIf(IsDBNull(RdoTable.Select("ElementName='NumberOfSharesRedeemed'")(0).Item(strColumnName)), 0, RdoTable.Select("ElementName='NumberOfSharesRedeemed'")(0).Item(strColumnName))) > 0 Then
                                                    boolWrite = True
                                                Else
                                                    boolWrite = False
                                                End If
                                            Else
                                                boolWrite = False
                                            End If
                                        Else
                                            boolWrite = True
                                        End If
                                    Case "DecreaseInAmountOfSharesBoughtBack", "NumberOfSharesBoughtBack" 'Number Of Shares Redeemed is directly related to Amount of shares bought back
                                        ' The amount and the number bought back both follow the
                                        ' NumberOfSharesBoughtBack cell of this year's table for
                                        ' the current column. Both are written only when it is
                                        ' above zero.
                                        If RdoTable.Select("ElementName='NumberOfSharesBoughtBack'").Length > 0 Then
                                            If Val(IIf(IsDBNull(RdoTable.Select("ElementName='NumberOfSharesBoughtBack'")(0).Item(strColumnName)), 0, RdoTable.Select("ElementName='NumberOfSharesBoughtBack'")(0).Item(strColumnName))) > 0 Then
                                                boolWrite = True
                                            Else
                                                boolWrite = False
                                            End If
                                        Else
                                            boolWrite = False
                                        End If
                                        ' For Equity columns a second test can still turn writing
                                        ' on. The element's own values across all year details are
                                        ' added up, and a positive total writes it. For example, 0
                                        ' this year and 300 in another year gives 300, so this
                                        ' year's 0 is written too.
                                        If strColumnName.StartsWith("Equity") Then
                                            Dim sharebuybackongoing As Double = 0.0
                                            ' Every RdoTable2 row with this element name is added
                                            ' in, one per year detail. DBNull is read as 0, and
                                            ' Val turns text into its leading number.
                                            For sharecntbuyback = 0 To RdoTable2.Select("ElementName='" & strHeaderName & "'").Length - 1
                                                sharebuybackongoing += Val(IIf(IsDBNull(RdoTable2.Select("ElementName='" & strHeaderName & "'")(sharecntbuyback).Item(strColumnName)), 0, RdoTable2.Select("ElementName='" & strHeaderName & "'")(sharecntbuyback).Item(strColumnName)))
                                            Next
                                            If sharebuybackongoing > 0 Then
                                                boolWrite = True
                                            End If
                                        End If
                                    ' These decrease elements are written for every class column,
                                    ' whatever their cell holds.
                                    Case "OtherDecreaseInAmountOfShares", "OtherDecreaseInNumberOfShares", "DecreaseInNumberOfSharesDuringPeriod" 'Always Write 
                                        boolWrite = True
                                    Case "DecreaseInShareCapitalDuringPeriod" 'Always Write 
                                        boolWrite = True
                                    ' This pattern is shared by the public, bonus, rights, private
                                    ' placement, preferential, contract, amalgamation and
                                    ' conversion issue cases. The amount and number pair is
                                    ' written when this year's number cell is above zero, or when
                                    ' the element's own values summed across all year details are
                                    ' above zero. For example, if this year's number is 0 and
                                    ' another year's amount is 500, the amount is still written
                                    ' with this year's value, so the years stay comparable.
                                    Case "AmountOfPublicIssueDuringPeriod", "NumberOfSharesIssuedInPublicOffering" 'Number Of Shares Issued In Public Offering  is directly related to Public Issue
                                        If RdoTable.Select("ElementName='NumberOfSharesIssuedInPublicOffering'").Length > 0 Then
                                            If Val(IIf(IsDBNull(RdoTable.Select("ElementName='NumberOfSharesIssuedInPublicOffering'")(0).Item(strColumnName)), 0, RdoTable.Select("ElementName='NumberOfSharesIssuedInPublicOffering'")(0).Item(strColumnName))) > 0 Then
                                                boolWrite = True
                                            Else
                                                boolWrite = False
                                            End If
                                        Else
                                            boolWrite = False
                                        End If
                                        ' The accumulator is declared at method level and reused
                                        ' for every row and column. It must therefore be zeroed
                                        ' before each sum, or totals from earlier columns would
                                        ' leak in.
                                        sharepublicissueongoing = 0
                                        For cntsharepublicissueongoing = 0 To RdoTable2.Select("ElementName='" & strHeaderName & "'").Length - 1
                                            sharepublicissueongoing = sharepublicissueongoing + Val(IIf(IsDBNull(RdoTable2.Select("ElementName='" & strHeaderName & "'")(cntsharepublicissueongoing).Item(strColumnName)), 0, RdoTable2.Select("ElementName='" & strHeaderName & "'")(cntsharepublicissueongoing).Item(strColumnName)))
                                        Next
                                        If sharepublicissueongoing > 0 Then
                                            boolWrite = True
                                        End If
                                    ' Bonus issue follows the same two-step rule as public issue,
                                    ' keyed on NumberOfSharesIssuedAsBonusShares and then on the
                                    ' cross-year sum.
                                    Case "AmountOfBonusIssueDuringPeriod", "NumberOfSharesIssuedAsBonusShares" 'Number Of Shares Issued As bonus is directly related to Bonus Issue
                                        If RdoTable.Select("ElementName='NumberOfSharesIssuedAsBonusShares'").Length > 0 Then
                                            If Val(IIf(IsDBNull(RdoTable.Select("ElementName='NumberOfSharesIssuedAsBonusShares'")(0).Item(strColumnName)), 0, RdoTable.Select("ElementName='NumberOfSharesIssuedAsBonusShares'")(0).Item(strColumnName))) > 0 Then
                                                boolWrite = True
                                            Else
                                                boolWrite = False
                                            End If
                                        Else
                                            boolWrite = False
                                        End If
                                        sharebonusissueongoing = 0
                                        For cntsharebonusissueongoing = 0 To RdoTable2.Select("ElementName='" & strHeaderName & "'").Length - 1
                                            sharebonusissueongoing = sharebonusissueongoing + Val(IIf(IsDBNull(RdoTable2.Select("ElementName='" & strHeaderName & "'")(cntsharebonusissueongoing).Item(strColumnName)), 0, RdoTable2.Select("ElementName='" & strHeaderName & "'")(cntsharebonusissueongoing).Item(strColumnName)))
                                        Next
                                        If sharebonusissueongoing > 0 Then
                                            boolWrite = True
                                        End If
                                    ' Rights issue follows the same rule, keyed on
                                    ' NumberOfSharesIssuedAsRights.
                                    Case "AmountOfRightsIssueDuringPeriod", "NumberOfSharesIssuedAsRights" 'Number Of Shares Issued As right issue is directly related to Rights Issue
                                        If RdoTable.Select("ElementName='NumberOfSharesIssuedAsRights'").Length > 0 Then
                                            If Val(IIf(IsDBNull(RdoTable.Select("ElementName='NumberOfSharesIssuedAsRights'")(0).Item(strColumnName)), 0, RdoTable.Select("ElementName='NumberOfSharesIssuedAsRights'")(0).Item(strColumnName))) > 0 Then
                                                boolWrite = True
                                            Else
                                                boolWrite = False
                                            End If
                                        Else
                                            boolWrite = False
                                        End If
                                        sharerightsissueongoing = 0
                                        For cntsharerightsissueongoing = 0 To RdoTable2.Select("ElementName='" & strHeaderName & "'").Length - 1
                                            sharerightsissueongoing = sharerightsissueongoing + Val(IIf(IsDBNull(RdoTable2.Select("ElementName='" & strHeaderName & "'")(cntsharerightsissueongoing).Item(strColumnName)), 0, RdoTable2.Select("ElementName='" & strHeaderName & "'")(cntsharerightsissueongoing).Item(strColumnName)))
                                        Next
                                        If sharerightsissueongoing > 0 Then
                                            boolWrite = True
                                        End If
                                    ' Private placement follows the same rule, keyed on
                                    ' NumberOfSharesIssuedInPrivatePlacement.
                                    Case "AmountOfPrivatePlacementIssueDuringPeriod", "NumberOfSharesIssuedInPrivatePlacement" 'Number Of Shares Issued In private placement is directly related to private placement issue
                                        If RdoTable.Select("ElementName='NumberOfSharesIssuedInPrivatePlacement'").Length > 0 Then
                                            If Val(IIf(IsDBNull(RdoTable.Select("ElementName='NumberOfSharesIssuedInPrivatePlacement'")(0).Item(strColumnName)), 0, RdoTable.Select("ElementName='NumberOfSharesIssuedInPrivatePlacement'")(0).Item(strColumnName))) > 0 Then
                                                boolWrite = True
                                            Else
                                                boolWrite = False
                                            End If
                                        Else
                                            boolWrite = False
                                        End If
                                        shareprivateplacementissueongoing = 0
                                        For cntshareprivateplacementissueongoing = 0 To RdoTable2.Select("ElementName='" & strHeaderName & "'").Length - 1
                                            shareprivateplacementissueongoing = shareprivateplacementissueongoing + Val(IIf(IsDBNull(RdoTable2.Select("ElementName='" & strHeaderName & "'")(cntshareprivateplacementissueongoing).Item(strColumnName)), 0, RdoTable2.Select("ElementName='" & strHeaderName & "'")(cntshareprivateplacementissueongoing).Item(strColumnName)))
                                        Next
                                        If shareprivateplacementissueongoing > 0 Then
                                            boolWrite = True
                                        End If
                                    ' Preferential allotment follows the same rule, keyed on
                                    ' NumberOfSharesIssuedAsPreferentialAllotment.
                                    Case "AmountOfPreferentialAllotmentIssueDuringPeriod", "NumberOfSharesIssuedAsPreferentialAllotment" 'Number Of Shares Issued As preferential allotment  is directly related to preferential allotment
                                        If RdoTable.Select("ElementName='NumberOfSharesIssuedAsPreferentialAllotment'").Length > 0 Then
                                            If Val(IIf(IsDBNull(RdoTable.Select("ElementName='NumberOfSharesIssuedAsPreferentialAllotment'")(0).Item(strColumnName)), 0, RdoTable.Select("ElementName='NumberOfSharesIssuedAsPreferentialAllotment'")(0).Item(strColumnName))) > 0 Then
                                                boolWrite = True
                                            Else
                                                boolWrite = False
                                            End If
                                        Else
                                            boolWrite = False
                                        End If
                                        sharepreferentialissueongoing = 0
                                        For cntsharepreferentialissueongoing = 0 To RdoTable2.Select("ElementName='" & strHeaderName & "'").Length - 1
                                            sharepreferentialissueongoing = sharepreferentialissueongoing + Val(IIf(IsDBNull(RdoTable2.Select("ElementName='" & strHeaderName & "'")(cntsharepreferentialissueongoing).Item(strColumnName)), 0, RdoTable2.Select("ElementName='" & strHeaderName & "'")(cntsharepreferentialissueongoing).Item(strColumnName)))
                                        Next
                                        If sharepreferentialissueongoing > 0 Then
                                            boolWrite = True
                                        End If
                                    ' Allotments for contracts without cash payment follow the
                                    ' same rule, keyed on their own number element.
                                    Case "AmountOfIssueAllottedForContractsWithoutPaymentReceivedInCashDuringPeriod", "NumberOfSharesAllottedForContractsWithoutPaymentReceivedInCash" 'Number Of Shares Issued For contracts not received is directly related to contract not  received
                                        If RdoTable.Select("ElementName='NumberOfSharesAllottedForContractsWithoutPaymentReceivedInCash'").Length > 0 Then
                                            If Val(IIf(IsDBNull(RdoTable.Select("ElementName='NumberOfSharesAllottedForContractsWithoutPaymentReceivedInCash'")(0).Item(strColumnName)), 0, RdoTable.Select("ElementName='NumberOfSharesAllottedForContractsWithoutPaymentReceivedInCash'")(0).Item(strColumnName))) > 0 Then
                                                boolWrite = True
                                            Else
                                                boolWrite = False
                                            End If
                                        Else
                                            boolWrite = False
                                        End If
                                        sharecontractotherthancashongoing = 0
                                        For cntsharecontractotherthancashongoing = 0 To RdoTable2.Select("ElementName='" & strHeaderName & "'").Length - 1
                                            sharecontractotherthancashongoing = sharecontractotherthancashongoing + Val(IIf(IsDBNull(RdoTable2.Select("ElementName='" & strHeaderName & "'")(cntsharecontractotherthancashongoing).Item(strColumnName)), 0, RdoTable2.Select("ElementName='" & strHeaderName & "'")(cntsharecontractotherthancashongoing).Item(strColumnName)))
                                        Next
                                        If sharecontractotherthancashongoing > 0 Then
                                            boolWrite = True
                                        End If
                                    ' Amalgamation issues follow the same rule, keyed on
                                    ' NumberOfSharesIssuedUnderSchemeOfAmalgamation.
                                    Case "AmountOfIssueUnderSchemeOfAmalgamationDuringPeriod", "NumberOfSharesIssuedUnderSchemeOfAmalgamation" 'Number Of Shares Issued amalgamation  is directly related to Issued Amalgamation
                                        If RdoTable.Select("ElementName='NumberOfSharesIssuedUnderSchemeOfAmalgamation'").Length > 0 Then
                                            If Val(IIf(IsDBNull(RdoTable.Select("ElementName='NumberOfSharesIssuedUnderSchemeOfAmalgamation'")(0).Item(strColumnName)), 0, RdoTable.Select("ElementName='NumberOfSharesIssuedUnderSchemeOfAmalgamation'")(0).Item(strColumnName))) > 0 Then
                                                boolWrite = True
                                            Else
                                                boolWrite = False
                                            End If
                                        Else
                                            boolWrite = False
                                        End If
                                        shareamalgamationissueongoing = 0
                                        For cntshareamalgamationissueongoing = 0 To RdoTable2.Select("ElementName='" & strHeaderName & "'").Length - 1
                                            shareamalgamationissueongoing = shareamalgamationissueongoing + Val(IIf(IsDBNull(RdoTable2.Select("ElementName='" & strHeaderName & "'")(cntshareamalgamationissueongoing).Item(strColumnName)), 0, RdoTable2.Select("ElementName='" & strHeaderName & "'")(cntshareamalgamationissueongoing).Item(strColumnName)))
                                        Next
                                        If shareamalgamationissueongoing > 0 Then
                                            boolWrite = True
                                        End If
                                    Case "AmountOfOtherIssuesDuringPeriod", "NumberOfOtherIssuesOfShares" 'Number Of Shares Other Issues is directly related to Other Issues
                                        ' Unlike the other issue types, other issues are written
                                        ' for every class without any number or cross-year test.
                                        boolWrite = True
                                    ' Conversion issues follow the same rule, keyed on
                                    ' NumberOfSharesArisingOutOfConversionOfSecurities.
                                    Case "AmountOfIssueArisingOutOfConversionOfSecuritiesDuringPeriod", "NumberOfSharesArisingOutOfConversionOfSecurities" 'Number Of Shares Issued conversion  is directly related to Issued conversion
                                        If RdoTable.Select("ElementName='NumberOfSharesArisingOutOfConversionOfSecurities'").Length > 0 Then
                                            If Val(IIf(IsDBNull(RdoTable.Select("ElementName='NumberOfSharesArisingOutOfConversionOfSecurities'")(0).Item(strColumnName)), 0, RdoTable.Select("ElementName='NumberOfSharesArisingOutOfConversionOfSecurities'")(0).Item(strColumnName))) > 0 Then
                                                boolWrite = True
                                            Else
                                                boolWrite = False
                                            End If
                                        Else
                                            boolWrite = False
                                        End If
                                        shareconversionissueongoing = 0
                                        For cntshareconversionissueongoing = 0 To RdoTable2.Select("ElementName='" & strHeaderName & "'").Length - 1
                                            shareconversionissueongoing = shareconversionissueongoing + Val(IIf(IsDBNull(RdoTable2.Select("ElementName='" & strHeaderName & "'")(cntshareconversionissueongoing).Item(strColumnName)), 0, RdoTable2.Select("ElementName='" & strHeaderName & "'")(cntshareconversionissueongoing).Item(strColumnName)))
                                        Next
                                        If shareconversionissueongoing > 0 Then
                                            boolWrite = True
                                        End If
                                    Case "AggregateAmountOfIncreaseInShareCapitalDuringPeriod"
                                        ' The aggregate increase is always written, so each class
                                        ' reports a total even when no issue line has a value.
                                        boolWrite = True
                                    Case "NumberOfSharesSubscribedButNotFullyPaid", "ValueOfSharesSubscribedButNotFullyPaid", "AmountPerShareCalled", "NumberOfSharesOutstanding", "IncreaseDecreaseInNumberOfSharesOutstanding", "IncreaseDecreaseInShareCapital"
                                        ' These headers are always written here. Some of them are
                                        ' forced again by the final Select below.
                                        boolWrite = True
                                    Case "NumberOfSharesProposedToBeIssued", "DescriptionOfTermsOfSharesReservedForIssueUnderOptionsAndContractsOrCommitmentsForSaleOfSharesOrDisinvestment", "TermsOfSecuritiesConvertibleIntoEquityPreferenceSharesIssuedAlongWithEarliestDateOfConversionInDescendingOrderStartingFromFarthestSuchDateTextBlock", "TermsAndConditionsOfSharesPendingAllotment", "DescriptionOfWhetherCompanyHaveSufficientAuthorisedCapitalToCoverProposedShareCapitalAmountResultingFromAllotment", "OverDuePeriodForWhichApplicationMoneyIsPendingPriorToAllotmentOfShares", "ReasonForOverDuePeriodForWhichApplicationMoneyIsPendingPriorToAllotmentOfShares"
                                        ' These pending-allotment disclosures are always written,
                                        ' even when their cells are empty.
                                        boolWrite = True
                                    Case "RightsPreferencesAndRestrictionsAttachingToClassOfShareCapital" ' Only Details of Equity Share Capital Mandatory
                                        ' This case only ever turns writing on, and only for
                                        ' Equity columns. Other classes keep whatever the
                                        ' mandatory and value test decided.
                                        If boolWrite = False Then
                                            If strColumnName.StartsWith("Equity") Then
                                                boolWrite = True
                                            End If
                                        End If
                                    Case "PeriodBeforeWhichSharesAreToBeAllotted"
                                        ' This element depends only on its own cell. A non-empty
                                        ' cell writes it and an empty one suppresses it, even if
                                        ' the element is mandatory.
                                        If IIf(IsDBNull(RdoTable.Rows(l).Item(strColumnName)), "", RdoTable.Rows(l).Item(strColumnName)) <> "" Then    'In case of employees stock plan only two mandatory fields reuired
                                            boolWrite = True
                                        Else
                                            boolWrite = False
                                        End If
                                End Select
                                ' Runs last, so it wins over every earlier rule. The listed
                                ' block-head elements are written for every class column, even
                                ' when empty. Empty numeric cells are written as 0.
                                Select Case strHeaderName
                                    Case "DetailsOfPreferenceShareCapitalDueForRedemptionUnderSection80AButNotYetRedeemed", "TypeOfShare", "NumberOfSharesAuthorised", "ValueOfSharesAuthorised", "NumberOfSharesIssued", "ValueOfSharesIssued", "NumberOfSharesSubscribedAndFullyPaid", "ValueOfSharesSubscribedAndFullyPaid", "NumberOfSharesSubscribedButNotFullyPaid", "NumberOfSharesSubscribed", "ValueOfSharesSubscribed", "NumberOfSharesPaidUp", "ValueOfSharesCalled", "ValueOfSharesPaidUp", "ParValuePerShare", "AmountPerShareCalled", "IncreaseDecreaseInNumberOfSharesOutstanding", "ShareCapital", "IncreaseDecreaseInShareCapital"
                                        boolWrite = True    'Write the numeric elements which are shows block name in the sheet
                                End Select
                                ' Chooses the context from the taxonomy period type. A period type
                                ' that is neither "duration" nor "instant" leaves strContextRef
                                ' empty, and no contextRef attribute is written.
                                If boolWrite = True Then
                                    strContextRef = ""
                                    If dtTaxonomy.Select("ElementName='" & strHeaderName & "'")(0).Item("PeriodType") = "duration" Then
                                        ' The redemption text block uses the plain year contexts
                                        ' from CreateContextReferenceCYPY, which carry no
                                        ' share-class axis, so it is not tied to a class member.
                                        If strHeaderName = "RedemptionOfPreferenceSharesExplanatoryTextBlock" Then
                                            CreateContextReferenceCYPY("D", Microsoft.VisualBasic.Right(strYearDetail, 4), textWriter)
                                            strContextRef = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4)
                                        Else
                                            ' For a year detail ending in "1234", the reference is
                                            ' "D1234-" followed by whatever strContextName holds
                                            ' after the call. That name is built by
                                            ' CreateContextReferenceNew from the column, axis and
                                            ' table.
                                            CreateContextReferenceNew("D", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strContextName, textWriter, strColumnName, strPrefixAxis, strContextRefYear, strColumnName, , , , , , , False)
                                            strContextRef = "D" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strContextName
                                        End If
                                    ElseIf dtTaxonomy.Select("ElementName='" & strHeaderName & "'")(0).Item("PeriodType") = "instant" Then
                                        ' Opening and brought-forward values are instants at the
                                        ' end of the year before. Right returns text, and
                                        ' subtracting 1 converts it, so "1234" gives "I1233" plus
                                        ' the context name.
                                        If strElementName.EndsWith("-Opening") Or strElementName.EndsWith("-Brought Forward") Then     'Write Previous Year Values from Opening column
                                            If strHeaderName = "RedemptionOfPreferenceSharesExplanatoryTextBlock" Then
                                                CreateContextReferenceCYPY("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1), textWriter)
                                                strContextRef = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1)
                                            Else
                                                CreateContextReferenceNew("I", Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1), strTableName, strContextName, textWriter, strColumnName, strPrefixAxis, strContextRefYear, strColumnName, , , , , , , False)
                                                strContextRef = "I" & Val(Microsoft.VisualBasic.Right(strYearDetail, 4) - 1) & "-" & strContextName
                                            End If
                                        Else
                                            ' Closing, carried and plain rows are instants at the
                                            ' end of the year detail's own year, for example
                                            ' "I1234".
                                            If strHeaderName = "RedemptionOfPreferenceSharesExplanatoryTextBlock" Then
                                                CreateContextReferenceCYPY("I", Microsoft.VisualBasic.Right(strYearDetail, 4), textWriter)
                                                strContextRef = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4)
                                            Else
                                                CreateContextReferenceNew("I", Microsoft.VisualBasic.Right(strYearDetail, 4), strTableName, strContextName, textWriter, strColumnName, strPrefixAxis, strContextRefYear, strColumnName, , , , , , , False)
                                                strContextRef = "I" & Microsoft.VisualBasic.Right(strYearDetail, 4) & "-" & strContextName
                                            End If
                                        End If
                                    End If
                                    ' Duplicate guard. If this element already has a fact in this
                                    ' context, from this table or an earlier one, nothing is
                                    ' written and lnTAG is not advanced. Each element and context
                                    ' pair therefore appears at most once in the document.
                                    If dtElementTaging.Select("ElementName ='" & strHeaderName & "' And ContextRefence ='" & strContextRef & "'").Length <= 0 Then
                                        ' Because lnTAG is ByRef, the numbering continues across
                                        ' calls, so each TAG id stays unique within the document.
                                        lnTAG = lnTAG + 1 'Increment TAG
                                        textWriter.WriteStartElement(strPrefix & ":" & strHeaderName)
                                        ' Set immediately after the start tag so the error handler
                                        ' can close the element if writing its value fails.
                                        StartElemnt = True
                                        textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)

                                        ' Sets the decimals attribute by data type. Monetary and
                                        ' shares items use the caller's precision, decimal and
                                        ' pure items use 2, per-share items use INF, and percent
                                        ' items use 4. Non-numeric types get no decimals
                                        ' attribute.
                                        Select Case dtTaxonomy.Select("ElementName='" & strHeaderName & "'")(0).Item("DataType")
                                            Case "xbrli:monetaryItemType"
                                                textWriter.WriteAttributeString("decimals", strDecimals)
                                            Case "xbrli:decimalItemType", "xbrli:pureItemType"
                                                textWriter.WriteAttributeString("decimals", "2")
                                            Case "num:perShareItemType"
                                                textWriter.WriteAttributeString("decimals", "INF")
                                            Case "xbrli:sharesItemType"
                                                textWriter.WriteAttributeString("decimals", strDecimals)
                                            Case "num:percentItemType"
                                                textWriter.WriteAttributeString("decimals", "4")
                                        End Select
                                        ' contextRef is omitted only when neither period branch
                                        ' set a reference.
                                        If strContextRef <> "" Then
                                            textWriter.WriteAttributeString("contextRef", strContextRef)
                                        End If

                                        ' Writes the unit and then the value. Numeric cells pass
                                        ' through Val, so DBNull or non-numeric text becomes 0.
                                        Select Case dtTaxonomy.Select("ElementName='" & strHeaderName & "'")(0).Item("DataType")
                                            Case "xbrli:monetaryItemType"
                                                textWriter.WriteAttributeString("unitRef", "INR")
                                                ' Monetary cells hold figures at the company's
                                                ' reporting level. ConvertToActualAmount receives
                                                ' that level together with the value before it is
                                                ' written.
                                                textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(RdoTable.Rows(l).Item(strColumnName)), 0, RdoTable.Rows(l).Item(strColumnName)))))
                                            Case "xbrli:decimalItemType"
                                                ' Decimal items are given the same INR unit as
                                                ' monetary items.
                                                textWriter.WriteAttributeString("unitRef", "INR")
                                                textWriter.WriteString(Val(IIf(IsDBNull(RdoTable.Rows(l).Item(strColumnName)), 0, RdoTable.Rows(l).Item(strColumnName))))
                                            Case "num:perShareItemType"
                                                textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                                textWriter.WriteString(Val(IIf(IsDBNull(RdoTable.Rows(l).Item(strColumnName)), 0, RdoTable.Rows(l).Item(strColumnName))))
                                            Case "num:percentItemType"
                                                textWriter.WriteAttributeString("unitRef", "Pure")
                                                ' Percent cells are entered as percentages and
                                                ' written as fractions, so 12.5 becomes 0.125. Pure
                                                ' items below are scaled in the same way.
                                                textWriter.WriteString(Val(IIf(IsDBNull(RdoTable.Rows(l).Item(strColumnName)), 0, RdoTable.Rows(l).Item(strColumnName))) * 0.01)
                                            Case "xbrli:pureItemType"
                                                textWriter.WriteAttributeString("unitRef", "Pure")
                                                textWriter.WriteString(Val(IIf(IsDBNull(RdoTable.Rows(l).Item(strColumnName)), 0, RdoTable.Rows(l).Item(strColumnName))) * 0.01)
                                            Case "xbrli:sharesItemType"
                                                textWriter.WriteAttributeString("unitRef", "Shares")
                                                textWriter.WriteString(Val(IIf(IsDBNull(RdoTable.Rows(l).Item(strColumnName)), 0, RdoTable.Rows(l).Item(strColumnName))))
                                            Case "xbrli:dateItemType"
                                                ' An empty date cell leaves the element with no
                                                ' text. Otherwise the cell is parsed with CDate and
                                                ' written as yyyy-MM-dd. Text that cannot be parsed
                                                ' raises an error and goes to ErrLabel.
                                                If IIf(IsDBNull(RdoTable.Rows(l).Item(strColumnName)), "", RdoTable.Rows(l).Item(strColumnName)) <> "" Then
                                                    textWriter.WriteString(CDate(CStr(RdoTable.Rows(l).Item(strColumnName))).ToString("yyyy-MM-dd"))
                                                End If
                                            Case "xbrli:booleanItemType"
                                                Dim strOption As String
                                                ' After trimming and upper-casing, TRUE, 1, YES and
                                                ' Y give "true". Anything else, including an empty
                                                ' cell, gives "false".
                                                Select Case UCase(CStr(IIf(IsDBNull(RdoTable.Rows(l).Item(strColumnName)), "", RdoTable.Rows(l).Item(strColumnName))).Trim)
                                                    Case "TRUE", "1", "YES", "Y"
                                                        strOption = "true"
                                                    Case Else
                                                        strOption = "false"
                                                End Select
                                                textWriter.WriteString(strOption)
                                            Case "nonnum:textBlockItemType"
                                                ' A cell starting with "{\" is loaded as RTF. Any
                                                ' other cell is set as plain text. Either way
                                                ' rDisclosure.Rtf then holds RTF for conversion.
                                                ' rDisclosure is a form-level control, so each text
                                                ' block overwrites the previous one.
                                                If IIf(IsDBNull(RdoTable.Rows(l).Item(strColumnName)), "", RdoTable.Rows(l).Item(strColumnName)).ToString.StartsWith("{\") Then
                                                    rDisclosure.Rtf = IIf(IsDBNull(RdoTable.Rows(l).Item(strColumnName)), "", RdoTable.Rows(l).Item(strColumnName)) 'Only Pasted Value
                                                Else
                                                    rDisclosure.Text = IIf(IsDBNull(RdoTable.Rows(l).Item(strColumnName)), "", RdoTable.Rows(l).Item(strColumnName))
                                                End If
                                                ' A text block whose text is blank is left as an
                                                ' empty element.
                                                If rDisclosure.Text.Trim <> "" Then
                                                    ' ConvertToHTMLFile is tried first. Only when it
                                                    ' returns blank does the slower path through a
                                                    ' temporary HTML file and a hidden browser run.
                                                    If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                                        Dim objRTFHTML As New RTFtoHTML
                                                        objWB = New System.Windows.Forms.WebBrowser
                                                        objRTFHTML.rtf = rDisclosure.Rtf
                                                        ' The file goes into the Temp folder under the
                                                        ' startup path, named with lnDisclosure. The counter
                                                        ' is advanced after each use, so later text blocks
                                                        ' do not reuse a name.
                                                        IO.File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm", objRTFHTML.html)
                                                        objWB.Visible = False
                                                        objWB.Navigate(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm")
                                                        ' Navigation finishes asynchronously, so this loop
                                                        ' keeps processing window messages until the browser
                                                        ' reports it is complete. Only then is DocumentText
                                                        ' read.
                                                        While objWB.ReadyState <> WebBrowserReadyState.Complete
                                                            Application.DoEvents()
                                                        End While
                                                        ' WriteString escapes markup characters, so the HTML
                                                        ' is stored as escaped text inside the element.
                                                        textWriter.WriteString(objWB.DocumentText)
                                                        lnDisclosure = lnDisclosure + 1 'Increment file names
                                                        objWB.Stop()
                                                        objWB.Dispose()
                                                    Else
                                                        ' The direct conversion result is trimmed and passed
                                                        ' through CleanHtml before it is written.
                                                        textWriter.WriteString(CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                                    End If
                                                End If
                                            Case Else
                                                ' String and other types are trimmed and passed
                                                ' through ReplaceSpecialCharacter. A DBNull cell
                                                ' writes an empty element.
                                                textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(RdoTable.Rows(l).Item(strColumnName)), "", RdoTable.Rows(l).Item(strColumnName))).Trim))
                                        End Select


                                        ' Closes the fact element and clears the flag, so an error
                                        ' after this point does not close an element twice.
                                        textWriter.WriteEndElement()
                                        StartElemnt = False

                                        'Insert Elemnt Record for Tagging
                                        DR = dtElementTaging.NewRow
                                        DR("ElementName") = strHeaderName
                                        DR("TAGName") = "TAG" & lnTAG.ToString
                                        DR("ContextRefence") = strContextRef
                                        DR("TableName") = strTableName
                                        DR("CompanyID") = intCompanyID
                                        dtElementTaging.Rows.Add(DR)
                                    End If
                                End If
                            End If
                        Next 'Elements
                    End If
                End If
            End If
        Next 'Columns
' Normal exit. The handler also ends here through Resume, so the method always leaves by this Exit
' Sub.
Err_Handler:
        Exit Sub
ErrLabel:
        ' Closing a half-written element keeps the writer's nesting in step, so elements written
        ' later by other tables are not placed inside it.
        If StartElemnt = True Then
            textWriter.WriteEndElement()
        End If
        ' Releases the hidden browser if the error happened during a text-block conversion.
        If objWB IsNot Nothing Then objWB.Dispose()
        ' Only this table's remaining output is lost. The message names the table and the error,
        ' and the caller's document keeps everything written before the failure.
        MsgBox("There is some problem in writing the " & strTableName & vbCrLf & "Error : " & Err.Description, MsgBoxStyle.Information)
        ' Resume clears the error state and continues at Err_Handler, which exits the Sub.
        Resume Err_Handler
    End Sub
End Class
