' A Windows form, shown inside the main window, that looks up company or director details by a
' typed CIN or DIN through a remote SOAP prefill service. Each button passes its own text box's
' value to GetCINDINDetails. That method builds the request, posts it, parses the reply and copies
' the returned elements into text boxes by element name. Both the request type and the fields
' filled depend on the caption of the selected tab, read once before sending and again after the
' reply arrives. ClearDetails empties that tab's output fields before filling them, and again on
' any failure.
Imports System.IO
Imports System.Xml
Public Class frmCINDINDetails

    ''' <summary>
    ''' Set by each pass of the parse loop, so after a lookup these hold the last element the reply
    ''' listed; nothing else reads them.
    ''' </summary>
    Dim StrValue As String = Nothing
    Dim StrName As String = Nothing

    ''' <summary>
    ''' Making the form an MDI child of frmMainForm's default instance keeps it inside the main
    ''' window.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.MdiParent = frmMainForm

    End Sub

    ''' <summary>
    ''' Get Company/Directors details from MCA portal.
    ''' </summary>
    ''' <param name="CINDIN"></param>
    ''' <remarks></remarks>
    Private Sub GetCINDINDetails(ByVal CINDIN As String)
        Try
            Dim objHttprequest As System.Net.HttpWebRequest
            Dim objStreamWriter As StreamWriter
            Dim str As String = Nothing
            Dim objXmlDocument As XmlDocument
            Dim objHttpResponse As System.Net.HttpWebResponse = Nothing
            Dim objStreamReader As StreamReader = Nothing
            Dim i As Integer
            Try
                str = Nothing
                objXmlDocument = New XmlDocument()
                ' With no resolver, LoadXml does not fetch external DTDs or entities named in the
                ' reply.
                objXmlDocument.XmlResolver = Nothing
                ' The captions must match the tab texts exactly. Under any other caption no
                ' envelope is built, and the second Select Case fills nothing.
                Select Case DetailsTab.SelectedTab.Text
                    Case "Company Details"
                        str = "<?xml version=""1.0"" encoding=""UTF-8""?>" & _
                              "<soap:Envelope xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" xmlns:SOAP-ENC=""http://schemas.xmlsoap.org/soap/encoding"" xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/"">" & _
                              "<soap:Body>" & _
                              "<impl:getCompanyDetailsNew xmlns:impl=""http://prefill.eforms.userinterface.mydca.dca21.com"">" & _
                              "<impl:strCompanyID>" & CINDIN & "</impl:strCompanyID>" & _
                              "</impl:getCompanyDetailsNew>" & _
                              "</soap:Body>" & _
                              "</soap:Envelope>"
                    Case "Director Details"
                        str = "<?xml version=""1.0"" encoding=""UTF-8""?>" & _
                              "<soap:Envelope xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" xmlns:SOAP-ENC=""http://schemas.xmlsoap.org/soap/encoding"" xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/"">" & _
                              "<soap:Body>" & _
                              "<impl:getDIN3Details xmlns:impl=""http://prefill.eforms.userinterface.mydca.dca21.com"">" & _
                              "<impl:strDirectorID>" & CINDIN & "</impl:strDirectorID>" & _
                              "</impl:getDIN3Details>" & _
                              "</soap:Body>" & _
                              "</soap:Envelope>"
                End Select
                objHttprequest = System.Net.WebRequest.Create("http://mca.gov.in/DCAPortalWeb/services/PrefillService")
                objHttprequest.ContentType = "text/xml; charset=utf-8"
                objHttprequest.Method = "POST"
                objHttprequest.Accept = "*/*"
                ' The SOAP 1.1 action header is sent as an empty quoted string, two quote
                ' characters.
                objHttprequest.Headers.Add("SOAPAction", """")
                ' The body is written and the stream closed before GetResponse is called, because
                ' the request is only complete once its stream is closed.
                objStreamWriter = New StreamWriter(objHttprequest.GetRequestStream(), System.Text.Encoding.UTF8)
                objStreamWriter.Write(str)
                objStreamWriter.Flush()
                objStreamWriter.Close()
                ' An HTTP error status, such as a fault returned as status 500, raises an
                ' exception here and goes to the Catch block.
                objHttpResponse = objHttprequest.GetResponse()
                objStreamReader = New StreamReader(objHttpResponse.GetResponseStream(), System.Text.Encoding.UTF8)
                str = objStreamReader.ReadToEnd()
                objXmlDocument.LoadXml(str)
                ' Clearing drops old values for elements the new response omits.
                ClearDetails()
                Select Case DetailsTab.SelectedTab.Text
                    Case "Company Details"
                        ' The walk is fixed by position: the envelope's second child, its first
                        ' child, then that node's first child, whose children are the fields. For
                        ' Envelope > [Header, Body > Response > return > fields], that path
                        ' reaches return. If the envelope has only one child, Item(1) is Nothing,
                        ' and the resulting exception lands in Catch.
                        For i = 0 To objXmlDocument.DocumentElement.ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes.Count - 1
                            StrValue = objXmlDocument.DocumentElement.ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes.Item(i).InnerText
                            StrName = objXmlDocument.DocumentElement.ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes.Item(i).LocalName
                            ' Matching on LocalName ignores namespace prefixes. Elements with
                            ' names not listed are skipped, and their boxes stay empty after
                            ' ClearDetails.
                            Select Case StrName
                                Case "strCompanyName"
                                    txtCompanyName.Text = StrValue
                                Case "strEmail"
                                    txtMail.Text = StrValue
                                Case "strPhone"

                                Case "strPublicOrPrivate"
                                    txtPublic.Text = StrValue
                                Case "strState"
                                    txtState.Text = StrValue
                                Case "strIncorporationDate"
                                    If StrValue <> "" Then
                                        ' CDate parses with the current culture and the result is
                                        ' re-shown day first, so "2001-04-15" becomes
                                        ' "15/04/2001". An empty value leaves the box cleared,
                                        ' while an unparseable one throws and clears every field.
                                        txtDOC.Text = CDate(StrValue).ToString("dd/MM/yyyy")
                                    End If
                                Case "strCompanyAddressDetails"
                                    txtCompanyAddress.Text = StrValue
                                Case "FAuthorizedCapital"
                                    txtAuthorisedCapital.Text = StrValue
                                Case "strSubCategory"
                                    txtSubCategory.Text = StrValue
                                Case "strGovernmentOrNot"
                                    txtGov.Text = StrValue
                            End Select
                        Next
                    Case "Director Details"
                        ' This uses the same fixed node path as the company branch; only the
                        ' element names differ.
                        For i = 0 To objXmlDocument.DocumentElement.ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes.Count - 1
                            StrValue = objXmlDocument.DocumentElement.ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes.Item(i).InnerText
                            StrName = objXmlDocument.DocumentElement.ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes.Item(i).LocalName
                            Select Case StrName
                                Case "strAddress"
                                    txtDirectorAddress.Text = StrValue
                                Case "strFathName"
                                    txtDirectorFatherName.Text = StrValue
                                Case "strName"
                                    txtDirectorName.Text = StrValue
                                Case "dob"
                                    ' The same date handling as the company branch applies to both
                                    ' director dates.
                                    If StrValue <> "" Then
                                        txtDirectorDOB.Text = CDate(StrValue).ToString("dd/MM/yyyy")
                                    End If
                                Case "strDateOfApproval"
                                    If StrValue <> "" Then
                                        txtDirectorDOA.Text = CDate(StrValue).ToString("dd/MM/yyyy")
                                    End If
                            End Select
                        Next i
                End Select
                ' These also close in Finally, which runs again after this on success.
                objStreamReader.Close()
                objHttpResponse.Close()
            Catch ex As Exception
                ' No stale or partly filled values stay beside the number just asked for.
                ClearDetails()
                ' The exception's message is shown as-is. Finally still runs after Exit Sub, so
                ' the reader and response are closed on this path too.
                MsgBox(ex.Message)
                Exit Sub
            Finally
                If objStreamReader IsNot Nothing Then objStreamReader.Close()
                If objHttpResponse IsNot Nothing Then objHttpResponse.Close()
            End Try
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Empties the fields the service fills on the selected tab; the CIN or DIN typed stays.
    ''' </summary>
    Private Sub ClearDetails()
        ' Only the selected tab's fields are emptied, so values on the other tab survive a lookup.
        Select Case DetailsTab.SelectedTab.Text
            Case "Company Details"
                txtAuthorisedCapital.Text = ""
                txtCompanyAddress.Text = ""
                txtCompanyName.Text = ""
                txtDOC.Text = ""
                txtGov.Text = ""
                txtMail.Text = ""
                txtPublic.Text = ""
                txtState.Text = ""
                txtSubCategory.Text = ""
            Case "Director Details"
                txtDirectorAddress.Text = ""
                txtDirectorDOA.Text = ""
                txtDirectorDOB.Text = ""
                txtDirectorFatherName.Text = ""
                txtDirectorName.Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' The selected tab, not the button, decides whether a company or director query is sent.
    ''' </summary>
    Private Sub btnCINDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCINDetails.Click
        Call GetCINDINDetails(txtCIN.Text)
    End Sub

    ''' <summary>
    ''' Like the CIN button, this sends the DIN text box's value through the same tab-driven lookup.
    ''' </summary>
    Private Sub btnGetDirectorDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetDirectorDetails.Click
        Call GetCINDINDetails(txtDIN.Text)
    End Sub
End Class
