' Writes the XBRL facts for the schedule of preproducing properties into an open instance
' document. It reads the schedule table for one company, financial year, report type and year,
' then turns each qualifying member row and column into one fact element. Each column name is
' mapped to a taxonomy element and given a context reference built from the element's period type,
' the row's member and the requested member detail. The shared tag counter numbers the facts. The
' taxonomy table, mandatory table and element-tagging log are used across the form, and every
' written fact is recorded in that log.
Imports System.Xml
Imports System.Windows.Forms.MessageBoxButtons
Imports System.Windows.Forms.MessageBoxIcon
Imports System.Windows.Forms.DialogResult
Partial Public Class frmGenerateInstanceDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strMemberDetails decides which columns are written and how their value is formed:
    ''' "CarryingAmountOfPreproducingPropertiesMember" writes net amounts,
    ''' "GrossCarryingAmountMember" writes gross columns only, and "DepletionMember" writes
    ''' depletion columns only. lnTAG is passed ByRef so the counter carries on from fact to fact
    ''' and from one call to the next.
    ''' </summary>
    Private Sub WriteScheduleDetailsOfPreproducingProperties(ByVal strTableName As String, ByRef textWriter As XmlTextWriter, ByRef lnTAG As Long, _
                                                                   ByVal strDecimals As String, ByVal strStartElement As String, ByVal strYearDetail As String, ByVal strMemberDetails As String, Optional ByVal intRowRef As Integer = 0, Optional ByVal strConitionElement As String = "")
        ' Any runtime error jumps to Err_Write, which ends the whole call. Rows and columns not
        ' yet reached are then not written.
        On Error GoTo Err_Write
        Dim flagOpenStartElement As Boolean
        Dim flagWrite As Boolean
        Dim ad As SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        Dim dt1 As New DataTable
        Dim dr As DataRow
        flagOpenStartElement = False
        ' Reopens the shared connection from the stored connection string when it is closed or
        ' broken, so the query below can run.
        If cnTpXBRL.State = ConnectionState.Closed Or cnTpXBRL.State = ConnectionState.Broken Then
            cnTpXBRL = New SqlClient.SqlConnection(strRegConnectionString)
            cnTpXBRL.Open()
        End If
        Dim i, j As Integer
        Dim strContextReferenceText, StrContexRef, strElementName, strElementPrefix, strColumnName, strRowName, strMemberName As String
        Dim wbDisclosure As WebBrowser
        Dim objRTFToHtml As RTFtoHTML
        Dim strText, strTempText As String

        ' The table name is placed into the SQL text in brackets, while the filter values go in as
        ' parameters. Ordering by ID keeps the facts in the same order as the rows were entered.
        StrSql = "Select * From [" & strTableName & "] Where CompanyID = @CompanyID And FY = @FY And ReportType = @ReportType And YearDetail = @YearDetail Order by ID"
        ad = New SqlClient.SqlDataAdapter(StrSql, cnTpXBRL)
        ad.SelectCommand.Parameters.AddWithValue("@CompanyID", intCompanyID)
        ad.SelectCommand.Parameters.AddWithValue("@FY", strFY)
        ad.SelectCommand.Parameters.AddWithValue("@ReportType", intNatureOfReport)
        ad.SelectCommand.Parameters.AddWithValue("@YearDetail", strYearDetail)
        ad.Fill(ds, "strTableName")
        dt1 = ds.Tables("strTableName")
        Dim strDimensionMemberName, LastMemberName, strMandatoryMembers, strMemberPrefix, strMemberAxis As String
        strElementName = ""
        ' Non-total members are placed on this classes axis. Its taxonomy prefix is read once, and
        ' a missing taxonomy row raises an error that goes to the handler.
        strMemberAxis = "ClassesOfPreproducingPropertiesAxis"
        strMemberPrefix = dtTaxonomy.Select("ElementName='ClassesOfPreproducingPropertiesAxis'")(0)("Prefix")
        ' The second axis carries strMemberDetails as its member. It is used for the gross and
        ' depletion views and for the company total in those views.
        LastMemberName = "DetailsOfPreproducingPropertiesAxis"
        strContextReferenceText = ""
        For i = 0 To dt1.Rows.Count - 1
            ' Cleared for each row so that the context text from the previous row's member does
            ' not carry into this row's context ids.
            strContextReferenceText = ""

            ' Only rows whose MemberName ends in "Member" are tagged. Other rows, such as
            ' headings, are passed over.
            If dt1.Rows(i)("MemberName").EndsWith("Member") Then

                strMemberName = dt1.Rows(i)("MemberName")
                ' Asterisks in the member name are removed before it is compared with the
                ' company-total member or passed to the context builders.
                strMemberName = strMemberName.Replace("*", "").Trim

                If strConitionElement <> "" Then
                    If IIf(IsDBNull(dt1.Rows(i)(strConitionElement)), "", dt1.Rows(i)(strConitionElement)) <> "" Then

                    End If
                End If

                ' A row is written only if its gross opening or its net closing value is non-zero,
                ' with nulls and non-numeric text counted as 0 through Val. A class with both
                ' values at 0 therefore produces no facts at all, even if other columns hold
                ' figures.
                If Val(IIf(IsDBNull(dt1.Rows(i)("GrossPreproducingProperties-Opening")), 0, dt1.Rows(i)("GrossPreproducingProperties-Opening"))) <> 0 _
                Or Val(IIf(IsDBNull(dt1.Rows(i)("NetCarrying-Closing")), 0, dt1.Rows(i)("NetCarrying-Closing"))) <> 0 Then
                    For j = 0 To dt1.Columns.Count - 1
                        flagWrite = False
                        strElementName = ""
                        strColumnName = dt1.Columns(j).ColumnName
                        strColumnName = strColumnName.Replace("*", "").Trim

                        ' Filters the columns to the chosen detail. The net view drops every
                        ' Depletion column except the depletion charge. The gross view drops all
                        ' Depletion columns, and the depletion view drops all Gross columns.
                        ' Columns with neither prefix pass in every view, and so does the ID
                        ' column, which only drops out later when no taxonomy element matches it.
                        Select Case strMemberDetails
                            Case "CarryingAmountOfPreproducingPropertiesMember"
                                If strColumnName.StartsWith("Depletion") And strColumnName <> "DepletionDepreciationOrDepletionPreproducingProperties" Then
                                    Continue For
                                End If

                            Case "GrossCarryingAmountMember"
                                If strColumnName.StartsWith("Depletion") Then
                                    Continue For
                                End If

                            Case "DepletionMember"
                                If strColumnName.StartsWith("Gross") Then
                                    Continue For
                                End If

                        End Select


                        ' For the previous year only opening-side values are tagged, so "-Closing"
                        ' columns are skipped when the row is for strPreviousYear.
                        If strColumnName.EndsWith("-Closing") And strYearDetail = strPreviousYear Then
                            Continue For
                        End If

                        ' Strips the period suffix to get the element name. "-Opening" and
                        ' "-Closing" are 8 characters long, "-Brought Forward" is 16 and "-Carried
                        ' to Balance Sheet" is 25. For example,
                        ' "GrossPreproducingProperties-Opening" becomes
                        ' "GrossPreproducingProperties".
                        If strColumnName.EndsWith("-Opening") Then
                            strElementName = strColumnName.Substring(0, strColumnName.Length - 8)
                        ElseIf strColumnName.EndsWith("-Closing") Then
                            strElementName = strColumnName.Substring(0, strColumnName.Length - 8)
                        ElseIf strColumnName.EndsWith("-Brought Forward") Then
                            strElementName = strColumnName.Substring(0, strColumnName.Length - 16)
                        ElseIf strColumnName.EndsWith("-Carried to Balance Sheet") Then
                            strElementName = strColumnName.Substring(0, strColumnName.Length - 25)
                        Else
                            strElementName = strColumnName
                        End If

                        ' Replace removes every "Gross" in the name, not only the leading one.
                        ' Continuing the example, "GrossPreproducingProperties" becomes
                        ' "PreproducingProperties", so the gross and net views map to the same
                        ' element and are told apart only by context.
                        If strElementName.StartsWith("Gross") Then
                            strElementName = strElementName.Replace("Gross", "")
                        End If
                        ' Drops only the leading nine characters, the word "Depletion".
                        ' "DepletionDepreciationOrDepletionPreproducingProperties" becomes
                        ' "DepreciationOrDepletionPreproducingProperties" and keeps its inner
                        ' "Depletion".
                        If strElementName.StartsWith("Depletion") Then
                            strElementName = strElementName.Substring(9)
                        End If
                        ' In the first year of filing, current-year opening balances are not
                        ' tagged. The check follows the name mapping, so it applies in every
                        ' member view.
                        If strColumnName.EndsWith("-Opening") And strYearDetail = strFY And chkFirstYearOfFiling.Checked = True Then
                            Continue For
                        End If

                        ' A non-zero count of matching taxonomy rows is read as True. Columns with
                        ' no taxonomy element, such as MemberName or ID, write nothing and use no
                        ' tag number.
                        If dtTaxonomy.Select("ElementName ='" & strElementName & "'").Length Then
                            strElementPrefix = dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("Prefix")
                            ' Abstract elements carry no value, so only concrete elements get a
                            ' tag, a context and a log row.
                            If dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("Abstract") <> "true" Then

                                If dtMandatory.Select("ElementName='" & strElementName & "'").Length > 0 Then
                                    flagWrite = True
                                End If
                                ' The counter is raised only for facts that are actually written.
                                ' The resulting "TAG" id is therefore unique across every call
                                ' that shares this counter.
                                lnTAG = lnTAG + 1
                                StrContexRef = ""
                                ' Duration elements always use the row's own year, taken from the
                                ' last four characters of strYearDetail. The "D" prefix of the id
                                ' marks a duration context.
                                If dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("PeriodType") = "duration" Then
                                    ' In the net view the company total is reported without a
                                    ' dimension, through the plain year context. Every other class
                                    ' gets a context on the classes axis with its own member.
                                    If strMemberDetails = "CarryingAmountOfPreproducingPropertiesMember" Then
                                        If strMemberName = "CompanyTotalOfPreproducingPropertiesMember" Then
                                            Call CreateContextReferenceCYPY("D", Strings.Right(strYearDetail, 4), textWriter)
                                            StrContexRef = "D" & Strings.Right(strYearDetail, 4)
                                        Else
                                            Call CreateContextReferenceNew("D", Strings.Right(strYearDetail, 4), strTableName, strContextReferenceText, textWriter, strMemberDetails, strMemberPrefix, strMemberAxis, strMemberName, "", "", "", "", "", "", False, "")
                                            StrContexRef = "D" & Strings.Right(strYearDetail, 4) & "-" & strContextReferenceText
                                        End If

                                    Else
                                        ' In the gross and depletion views the company total
                                        ' carries only the detail member, on the second axis. A
                                        ' class member carries both its class member and the
                                        ' detail member, with the two axes in the argument order
                                        ' shown.
                                        If strMemberName = "CompanyTotalOfPreproducingPropertiesMember" Then
                                            Call CreateContextReferenceNew("D", Strings.Right(strYearDetail, 4), strTableName, strContextReferenceText, textWriter, strMemberDetails, strMemberPrefix, LastMemberName, strMemberDetails, "", "", "", "", "", "", False, "")
                                            StrContexRef = "D" & Strings.Right(strYearDetail, 4) & "-" & strContextReferenceText
                                        Else
                                            Call CreateContextReferenceNew("D", Strings.Right(strYearDetail, 4), strTableName, strContextReferenceText, textWriter, strMemberDetails, strMemberPrefix, strMemberAxis, strMemberName, LastMemberName, strMemberDetails, "", "", "", "", False, "")
                                            StrContexRef = "D" & Strings.Right(strYearDetail, 4) & "-" & strContextReferenceText
                                        End If
                                    End If
                                ElseIf dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("PeriodType") = "instant" Then

                                    ' Opening and brought-forward balances are instants at the end
                                    ' of the prior year. Their context uses the row's four-digit
                                    ' year minus one, while all other instant columns use the
                                    ' row's year.
                                    If strColumnName.EndsWith("-Opening") Or strColumnName.EndsWith("-Brought Forward") Then
                                        If strMemberDetails = "CarryingAmountOfPreproducingPropertiesMember" Then
                                            If strMemberName = "CompanyTotalOfPreproducingPropertiesMember" Then
                                                ' Strings.Right gives the year as text. Subtracting
                                                ' 1 turns it into a number, and ToString turns it
                                                ' back, so the id reads "I" followed by the earlier
                                                ' year.
                                                Call CreateContextReferenceCYPY("I", Val(Strings.Right(strYearDetail, 4) - 1).ToString, textWriter)
                                                StrContexRef = "I" & Val(Strings.Right(strYearDetail, 4) - 1).ToString
                                            Else
                                                Call CreateContextReferenceNew("I", Val(Strings.Right(strYearDetail, 4) - 1).ToString, strTableName, strContextReferenceText, textWriter, strMemberDetails, strMemberPrefix, strMemberAxis, strMemberName, "", "", "", "", "", "", False, "")
                                                StrContexRef = "I" & Val(Strings.Right(strYearDetail, 4) - 1).ToString & "-" & strContextReferenceText
                                            End If

                                        Else
                                            If strMemberName = "CompanyTotalOfPreproducingPropertiesMember" Then
                                                Call CreateContextReferenceNew("I", Val(Strings.Right(strYearDetail, 4) - 1).ToString, strTableName, strContextReferenceText, textWriter, strMemberDetails, strMemberPrefix, LastMemberName, strMemberDetails, "", "", "", "", "", "", False, "")
                                                StrContexRef = "I" & Val(Strings.Right(strYearDetail, 4) - 1).ToString & "-" & strContextReferenceText
                                            Else
                                                Call CreateContextReferenceNew("I", Val(Strings.Right(strYearDetail, 4) - 1).ToString, strTableName, strContextReferenceText, textWriter, strMemberDetails, strMemberPrefix, strMemberAxis, strMemberName, LastMemberName, strMemberDetails, "", "", "", "", False, "")
                                                StrContexRef = "I" & Val(Strings.Right(strYearDetail, 4) - 1).ToString & "-" & strContextReferenceText
                                            End If
                                        End If
                                    Else
                                        ' These are closing-side instants. The member and axis
                                        ' choice follows the same pattern as for duration
                                        ' contexts, but the context id uses the "I" prefix.
                                        If strMemberDetails = "CarryingAmountOfPreproducingPropertiesMember" Then
                                            If strMemberName = "CompanyTotalOfPreproducingPropertiesMember" Then
                                                Call CreateContextReferenceCYPY("I", Strings.Right(strYearDetail, 4), textWriter)
                                                StrContexRef = "I" & Strings.Right(strYearDetail, 4)
                                            Else
                                                Call CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4), strTableName, strContextReferenceText, textWriter, strMemberDetails, strMemberPrefix, strMemberAxis, strMemberName, "", "", "", "", "", "", False, "")
                                                StrContexRef = "I" & Strings.Right(strYearDetail, 4) & "-" & strContextReferenceText
                                            End If

                                        Else
                                            If strMemberName = "CompanyTotalOfPreproducingPropertiesMember" Then
                                                Call CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4), strTableName, strContextReferenceText, textWriter, strMemberDetails, strMemberPrefix, LastMemberName, strMemberDetails, "", "", "", "", "", "", False, "")
                                                StrContexRef = "I" & Strings.Right(strYearDetail, 4) & "-" & strContextReferenceText
                                            Else
                                                Call CreateContextReferenceNew("I", Strings.Right(strYearDetail, 4), strTableName, strContextReferenceText, textWriter, strMemberDetails, strMemberPrefix, strMemberAxis, strMemberName, LastMemberName, strMemberDetails, "", "", "", "", False, "")
                                                StrContexRef = "I" & Strings.Right(strYearDetail, 4) & "-" & strContextReferenceText
                                            End If
                                        End If
                                    End If

                                End If
                                ' The element is opened before its attributes and value are
                                ' written. The flag lets the error handler close it if anything
                                ' below fails, which keeps the writer's nesting intact.
                                textWriter.WriteStartElement(strElementPrefix & ":" & strElementName)
                                flagOpenStartElement = True
                                textWriter.WriteAttributeString("id", "TAG" & lnTAG.ToString)
                                ' Sets decimals by data type. Monetary and share amounts use the
                                ' caller's strDecimals, percentages 4, decimal and pure numbers 2,
                                ' and per-share values "INF". Text and other types get no decimals
                                ' attribute.
                                Select Case dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("DataType")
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
                                ' A missing context leaves the attribute out. This happens when
                                ' the period type is neither duration nor instant.
                                If StrContexRef <> "" Then
                                    textWriter.WriteAttributeString("contextRef", StrContexRef)
                                End If
                                ' Writes the unit and the value by data type. Only the numeric
                                ' types get a unitRef, and only monetary values pass through
                                ' ConvertToActualAmount with the company's rounding level.
                                Select Case dtTaxonomy.Select("ElementName='" & strElementName & "'")(0)("DataType")
                                    Case "xbrli:monetaryItemType"
                                        textWriter.WriteAttributeString("unitRef", "INR")
                                        ' Gross and depletion views write the column as stored,
                                        ' with null read as 0. The net view is computed from a
                                        ' pair of columns.
                                        Select Case strMemberDetails
                                            Case "CarryingAmountOfPreproducingPropertiesMember"
                                                ' The net carrying amount is the gross column minus
                                                ' the column whose name has "Gross" replaced by
                                                ' "Depletion", with nulls read as 0. For example,
                                                ' gross 500 and depletion 120 give 380, before
                                                ' conversion to the actual amount. The depletion
                                                ' charge column has no gross side, so a charge of
                                                ' 30 gives 0 - 30 = -30.
                                                strTempText = Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName)), 0, dt1.Rows(i)(strColumnName)))
                                                strText = IIf(strColumnName.StartsWith("Gross"), Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName.Replace("Gross", "Depletion"))), 0, dt1.Rows(i)(strColumnName.Replace("Gross", "Depletion")))), 0)
                                                If strColumnName.StartsWith("Depletion") Then
                                                    strText = strTempText
                                                    strTempText = 0
                                                End If
                                                textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(strTempText) - Val(strText)))
                                            ' In the gross view only Gross columns and columns
                                            ' with neither prefix reach this branch, because of
                                            ' the filter above. Each is written as its own
                                            ' converted amount.
                                            Case "GrossCarryingAmountMember"
                                                textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName)), 0, dt1.Rows(i)(strColumnName)))))
                                            Case "DepletionMember"
                                                textWriter.WriteString(ConvertToActualAmount(strCompanyLevelsOfRounding, Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName)), 0, dt1.Rows(i)(strColumnName)))))
                                        End Select
                                    ' Non-monetary numeric types use the same
                                    ' gross-minus-depletion pairing for the net view, but the
                                    ' value is written as computed, without rounding conversion.
                                    Case "xbrli:decimalItemType"
                                        textWriter.WriteAttributeString("unitRef", "INR")
                                        Select Case strMemberDetails
                                            Case "CarryingAmountOfPreproducingPropertiesMember"
                                                strTempText = Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName)), 0, dt1.Rows(i)(strColumnName)))
                                                strText = Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName.Replace("Gross", "Depletion"))), 0, dt1.Rows(i)(strColumnName.Replace("Gross", "Depletion"))))
                                                textWriter.WriteString(Val(strTempText) - Val(strText))
                                            Case "GrossCarryingAmountMember"
                                                textWriter.WriteString(Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName)), 0, dt1.Rows(i)(strColumnName))))
                                            Case "DepletionMember"
                                                textWriter.WriteString(Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName)), 0, dt1.Rows(i)(strColumnName))))
                                        End Select
                                    Case "num:perShareItemType"
                                        textWriter.WriteAttributeString("unitRef", "INRPerShare")
                                        Select Case strMemberDetails
                                            Case "CarryingAmountOfPreproducingPropertiesMember"
                                                strTempText = Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName)), 0, dt1.Rows(i)(strColumnName)))
                                                strText = Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName.Replace("Gross", "Depletion"))), 0, dt1.Rows(i)(strColumnName.Replace("Gross", "Depletion"))))
                                                textWriter.WriteString(Val(strTempText) - Val(strText))
                                            Case "GrossCarryingAmountMember"
                                                textWriter.WriteString(Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName)), 0, dt1.Rows(i)(strColumnName))))
                                            Case "DepletionMember"
                                                textWriter.WriteString(Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName)), 0, dt1.Rows(i)(strColumnName))))
                                        End Select
                                    ' Percentages are stored as whole percents and scaled by 0.01.
                                    ' For example, a stored 12.5 is written as 0.125, to four
                                    ' decimals as set above.
                                    Case "num:percentItemType"
                                        textWriter.WriteAttributeString("unitRef", "Pure")
                                        Select Case strMemberDetails
                                            Case "CarryingAmountOfPreproducingPropertiesMember"
                                                strTempText = Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName)), 0, dt1.Rows(i)(strColumnName)))
                                                strText = Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName.Replace("Gross", "Depletion"))), 0, dt1.Rows(i)(strColumnName.Replace("Gross", "Depletion"))))
                                                textWriter.WriteString((Val(strTempText) - Val(strText)) * 0.01)
                                            Case "GrossCarryingAmountMember"
                                                textWriter.WriteString(Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName)), 0, dt1.Rows(i)(strColumnName))) * 0.01)
                                            Case "DepletionMember"
                                                textWriter.WriteString(Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName)), 0, dt1.Rows(i)(strColumnName))) * 0.01)
                                        End Select
                                    Case "xbrli:pureItemType"
                                        textWriter.WriteAttributeString("unitRef", "Pure")
                                        Select Case strMemberDetails
                                            Case "CarryingAmountOfPreproducingPropertiesMember"
                                                strTempText = Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName)), 0, dt1.Rows(i)(strColumnName)))
                                                strText = Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName.Replace("Gross", "Depletion"))), 0, dt1.Rows(i)(strColumnName.Replace("Gross", "Depletion"))))
                                                textWriter.WriteString((Val(strTempText) - Val(strText)) * 0.01)
                                            Case "GrossCarryingAmountMember"
                                                textWriter.WriteString(Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName)), 0, dt1.Rows(i)(strColumnName))) * 0.01)
                                            Case "DepletionMember"
                                                textWriter.WriteString(Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName)), 0, dt1.Rows(i)(strColumnName))) * 0.01)
                                        End Select
                                    Case "xbrli:sharesItemType"
                                        textWriter.WriteAttributeString("unitRef", "Shares")
                                        Select Case strMemberDetails
                                            Case "CarryingAmountOfPreproducingPropertiesMember"
                                                strTempText = Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName)), 0, dt1.Rows(i)(strColumnName)))
                                                strText = Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName.Replace("Gross", "Depletion"))), 0, dt1.Rows(i)(strColumnName.Replace("Gross", "Depletion"))))
                                                textWriter.WriteString(Val(strTempText) - Val(strText))
                                            Case "GrossCarryingAmountMember"
                                                textWriter.WriteString(Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName)), 0, dt1.Rows(i)(strColumnName))))
                                            Case "DepletionMember"
                                                textWriter.WriteString(Val(IIf(IsDBNull(dt1.Rows(i)(strColumnName)), 0, dt1.Rows(i)(strColumnName))))
                                        End Select
                                    ' Text blocks are written as HTML. A fresh hidden browser is
                                    ' created for each text fact and is only used when the
                                    ' fallback converter runs.
                                    Case "nonnum:textBlockItemType"
                                        wbDisclosure = New WebBrowser
                                        ' A value starting with "{\" is loaded as RTF. Anything
                                        ' else is loaded as plain text, so both reach the
                                        ' converter as RTF through rDisclosure.
                                        If IIf(IsDBNull(dt1.Rows(i)(strColumnName)), "", dt1.Rows(i)(strColumnName)).ToString.StartsWith("{\") Then
                                            rDisclosure.Rtf = IIf(IsDBNull(dt1.Rows(i)(strColumnName)), "", dt1.Rows(i)(strColumnName))
                                        Else
                                            rDisclosure.Text = IIf(IsDBNull(dt1.Rows(i)(strColumnName)), "", dt1.Rows(i)(strColumnName))
                                        End If
                                        ' Empty or whitespace-only disclosures write an empty
                                        ' element, with the tag and log row still created.
                                        If rDisclosure.Text.Trim <> "" Then
                                            ' ConvertToHTMLFile is tried first. Only when it
                                            ' returns nothing does the code fall back to
                                            ' RTFtoHTML, a temporary .htm file and the hidden
                                            ' browser.
                                            If ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim = "" Then
                                                objRTFToHtml = New RTFtoHTML()
                                                objRTFToHtml.rtf = rDisclosure.Rtf
                                                ' lnDisclosure numbers the temporary files, so each
                                                ' fallback conversion writes to a new file name
                                                ' under the Temp folder beside the program.
                                                System.IO.File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm", objRTFToHtml.html)
                                                wbDisclosure.Visible = False
                                                wbDisclosure.Navigate(Application.StartupPath & "\Temp\TPDisclosureCY" & lnDisclosure.ToString & ".htm")
                                                ' Navigate returns before the page is loaded.
                                                ' Pumping messages until ReadyState is Complete
                                                ' makes DocumentText hold the rendered page before
                                                ' it is written.
                                                While wbDisclosure.ReadyState <> WebBrowserReadyState.Complete
                                                    Application.DoEvents()
                                                End While
                                                textWriter.WriteString(wbDisclosure.DocumentText)
                                                lnDisclosure = lnDisclosure + 1
                                                wbDisclosure.Stop()
                                                wbDisclosure.Dispose()
                                            Else
                                                ' The primary converter's output is trimmed and
                                                ' passed through CleanHtml before it is written.
                                                textWriter.WriteString(CleanHtml(ConvertToHTML.ConvertToHTMLFile(rDisclosure.Rtf).Trim))
                                            End If
                                        End If
                                        wbDisclosure.Dispose()
                                    Case Else
                                        ' Other types, such as strings and dates, are written as
                                        ' trimmed text after ReplaceSpecialCharacter, with null
                                        ' written as an empty value.
                                        textWriter.WriteString(ReplaceSpecialCharacter(CStr(IIf(IsDBNull(dt1.Rows(i)(strColumnName)), "", dt1.Rows(i)(strColumnName))).Trim))
                                End Select
                                ' Clearing the flag after the element is closed stops the error
                                ' handler from closing an element a second time.
                                textWriter.WriteEndElement()
                                flagOpenStartElement = False

                                ' Logs each fact with its element, tag id, context and source
                                ' table. The log is a form-level table that outlives this call.
                                dr = dtElementTaging.NewRow()
                                dr("ElementName") = strElementName
                                dr("TAGName") = "TAG" & lnTAG.ToString
                                dr("ContextRefence") = StrContexRef
                                dr("TableName") = strTableName
                                dr("CompanyID") = intCompanyID
                                dtElementTaging.Rows.Add(dr)
                            End If

                        End If
                    Next
                End If
            End If
        Next
Err_Exit:
        Exit Sub
Err_Write:
        ' The browser may still be open if the error came from the text-block branch, so it is
        ' released before the messages are shown.
        If wbDisclosure IsNot Nothing Then wbDisclosure.Dispose()
        MsgBox(Err.Description)
        ' Closes the fact element left open by the failure, so the rest of the document can still
        ' be written at the correct level.
        If flagOpenStartElement = True Then
            textWriter.WriteEndElement()
        End If
        MsgBox("There is some problem in writing the " & strTableName & vbCrLf & "Error : " & Err.Description, MsgBoxStyle.Information)
        ' Execution resumes at the exit label, which ends the call and leaves the remaining rows
        ' of this schedule unwritten.
        Resume Err_Exit
    End Sub
End Class
