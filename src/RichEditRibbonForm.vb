' Sets up a ribbon form's starting state: app icon, designer controls, empty recipient and
' attachment token editors, and an empty attachment list and icon cache. Dispose releases the
' component container.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraWizard
Imports DevExpress.XtraEditors.Repository

Partial Friend NotInheritable Class RichEditRibbonForm : Inherits RibbonForm

#Region " Comportement de la fenetre "
    Dim _components As System.ComponentModel.IContainer
    Dim _attachmentIndex As Integer
    Dim _attachmentPaths As List(Of String)
    Dim _fileIconsByExtension As Dictionary(Of String, Icon)
    Dim _isActive As Boolean
    Dim _isBusy As Boolean

    Friend Sub New()
        MyBase.New()
        ' The attachment index starts at zero and the form counts as active; _isBusy keeps its
        ' default False.
        _attachmentIndex = 0
        _isActive = True
        Me.Icon = Startup.LoadAppIcon()
        InitializeComponent()
        _attachmentPaths = New List(Of String)
        ' Each of the four token editors starts with an empty string rather than Nothing.
        _toTokenEdit.EditValue = String.Empty
        _ccTokenEdit.EditValue = String.Empty
        _bccTokenEdit.EditValue = String.Empty
        _attachmentsTokenEdit.EditValue = String.Empty
        _fileIconsByExtension = New Dictionary(Of String, System.Drawing.Icon)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal and only when it exists; the base
        ' call runs either way.
        If disposing Then If Not _components Is Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
