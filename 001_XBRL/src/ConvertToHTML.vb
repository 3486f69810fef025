Option Strict OFF
Option Explicit On

Imports System.IO
Imports System.Windows.Forms


Module ConvertToHTML

	''' <summary>
	''' Converts a text block's RTF to HTML for the instance documents. Returns "" when the text is
	''' not RTF or cannot be converted, and the callers then fall back to RTFtoHTML and a browser.
	''' </summary>
	Public Function ConvertToHTMLFile(ByVal sRTF As String) As String
		On Error GoTo L1
		If sRTF Is Nothing OrElse Not sRTF.TrimStart.StartsWith("{\rtf") Then Return ""
		ConvertToHTMLFile = RtfPipe.Rtf.ToHtml(sRTF)
		Exit Function
L1:
		ConvertToHTMLFile = ""
	End Function


	Private Function ConvertToHTML2(ByVal sRTF As String) As String

		On Error GoTo L1

      Dim oWebBrowser As New WebBrowser

      Dim oRTFtoHTML As New RTFtoHTML

      Dim sTempFile As String = Application.StartupPath & "\Temp\TPDisclosureTemp" & lnDisclosure.ToString & ".htm"

      oRTFtoHTML.rtf = sRTF
      IO.File.WriteAllText(Application.StartupPath & "\Temp\TPDisclosureTemp" & lnDisclosure.ToString & ".htm", oRTFtoHTML.html)

			oWebBrowser.Visible = False

			oWebBrowser.Navigate(Application.StartupPath & "\Temp\TPDisclosureTemp" & lnDisclosure.ToString & ".htm")

			' Pumps window messages so the hidden browser can finish loading; without it
			' ReadyState never reaches Complete and this loop never ends.
			Do While oWebBrowser.ReadyState <> WebBrowserReadyState.Complete
				Application.DoEvents()
			Loop

      ConvertToHTML2 = oWebBrowser.DocumentText

      ' Advanced only on success, so a failed call reuses the same temp file name.
      lnDisclosure = lnDisclosure + 1L
L0:
			oWebBrowser.Stop()
      oWebBrowser.Dispose()
      DeleteTempFile(sTempFile)
      Exit Function

L1:
			' Any failure returns an empty string.
			ConvertToHTML2 = ""

			Resume L0

	End Function

	Private Sub DeleteTempFile(ByVal sPath As String)
		Try
			IO.File.Delete(sPath)
		Catch
		End Try
	End Sub

End Module
