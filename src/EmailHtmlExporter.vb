Imports System.IO
Imports System.Text
Imports DevExpress.XtraRichEdit
Imports DevExpress.Office.Utils
Imports DevExpress.Office.Services
Imports DevExpress.Utils

''' <summary>
''' Turns the RichEditControl document into the mail's body: the HTML export passes this object as
''' the IUriProvider, so images become related files of the mail, and a plain-text alternative is
''' derived from that same HTML.
''' </summary>
Public NotInheritable Class EmailHtmlExporter
	Implements IUriProvider

	Private ReadOnly fOwner As RichEditControl

	Private ReadOnly fMail As Chilkat.Email
	Private images As List(Of MailAttachment)

	Public Sub New(ByVal owner As RichEditControl, ByVal mail As Chilkat.Email)
		Guard.ArgumentNotNull(owner, "richEditControl")
		Guard.ArgumentNotNull(mail, "mail")

		Me.fOwner = owner
		Me.fMail = mail
	End Sub

	Public Sub BuildEmailBody()
		Me.images = New List(Of MailAttachment)()
		Dim html As String = ExportHtmlBody()
		' The text part is converted from the exported HTML, so both parts carry the same content;
		' the plain-text alternative is added before the HTML body is set.
		Me.fMail.AddPlainTextAlternativeBody(ConvertHtmlToText(html))
		Me.fMail.SetHtmlBody(html)
	End Sub

	Protected Friend Function ExportHtmlBody() As String
		' The handler is attached only for this one export and removed right after, so other
		' exports from the same control keep their own options.
		AddHandler fOwner.BeforeExport, AddressOf OnBeforeExport
		' Passing Me makes this object the URI provider for the export, so the image and CSS
		' requests come back to CreateImageUri and CreateCssUri.
		Dim res As String = fOwner.Document.GetHtmlText(fOwner.Document.Range, Me)
		RemoveHandler fOwner.BeforeExport, AddressOf OnBeforeExport

		Return res
	End Function

	Private Function ConvertHtmlToText(ByVal html As String) As String
		Using converter As New Chilkat.HtmlToText()
			' If unlocking fails, the decoded fallback string is returned as the plain-text body
			' and no conversion is done.
			Dim success As Boolean = converter.UnlockComponent(StringDecoder.GetString(1379111244))
			If Not success Then
				Return StringDecoder.GetString(1379111089)
			End If
			Return converter.ToText(html)
		End Using
	End Function

	Private Sub OnBeforeExport(ByVal sender As Object, ByVal e As BeforeExportEventArgs)
		Dim htmlOptions = TryCast(e.Options, Export.HtmlDocumentExporterOptions)
		If htmlOptions IsNot Nothing Then
			htmlOptions.Encoding = Encoding.UTF8
			' Inline CSS keeps every style inside the HTML, which is needed because CreateCssUri
			' hands out no stylesheet link.
			htmlOptions.CssPropertiesExportType = Export.Html.CssPropertiesExportType.Inline
		End If
	End Sub

	''' <summary>
	''' An empty URI links no external stylesheet; styling comes only from the inline CSS set in
	''' OnBeforeExport.
	''' </summary>
	Public Function CreateCssUri(ByVal cssText As String, ByVal relativeUri As String, ByVal fileName As String) As String Implements IUriProvider.CreateCssUri
		Return String.Empty
	End Function

	''' <summary>
	''' Each image is saved under a fresh GUID name in the temp folder, attached to the mail as a
	''' related file, and the temp file is deleted in Finally whether or not the attach worked;
	''' "cid:" plus the returned content ID becomes the img source.
	''' </summary>
	Public Function CreateImageUri(ByVal cssClassName As String, ByVal image As OfficeImage, ByVal fileName As String) As String Implements IUriProvider.CreateImageUri
		Dim extension As OfficeImageFormat = GetImageExtension(image.RawFormat)
		Dim nat = image.NativeImage
		Dim guid_Image As Guid = Guid.NewGuid()
		Dim imageFileName As String = String.Format("{0}.{1}", guid_Image, extension.ToString())

		Dim tempPath As String = Path.Combine(Path.GetTempPath(), imageFileName)
		nat.Save(tempPath)

		Dim resSourceUrl As String = String.Empty
		Try
			resSourceUrl = Me.fMail.AddRelatedFile(tempPath)
		Catch ex As Exception
		Finally
			File.Delete(tempPath)
		End Try
		Return "cid:" & resSourceUrl
	End Function

	''' <summary>
	''' Exif and MemoryBmp are named Png for the file extension; any other format keeps its own
	''' name, so a Jpeg image gives a name like "&lt;guid&gt;.Jpeg".
	''' </summary>
	Private Function GetImageExtension(ByVal rawFormat As OfficeImageFormat) As OfficeImageFormat
		If rawFormat = OfficeImageFormat.Exif OrElse rawFormat = OfficeImageFormat.MemoryBmp Then
			Return OfficeImageFormat.Png
		End If
		Return rawFormat
	End Function

End Class
