Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class AppointmentForm
    Inherits CenteredForm

    Friend WithEvents _mainSession As DevExpress.Xpo.Session
    Friend WithEvents _xpCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _layoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents _layoutGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _layoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents _bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents _barStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _dockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _dockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _dockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _dockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _resourceEdit As DevExpress.XtraScheduler.UI.AppointmentResourceEdit
    Friend WithEvents _layoutItemResource As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _endDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _startDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _layoutItemStart As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _layoutItemEnd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _statusEdit As DevExpress.XtraScheduler.UI.AppointmentStatusEdit
    Friend WithEvents _layoutItemStatus As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _labelEdit As DevExpress.XtraScheduler.UI.AppointmentLabelEdit
    Friend WithEvents _layoutItemLabel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _confirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _cancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _layoutItemConfirm As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _layoutItemCancel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _memoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _layoutItemMemo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _visualSearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _gridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _layoutItemGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _layoutItemVisualSearch As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _appointmentsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _tempSession As DevExpress.Xpo.Session
    Friend WithEvents _oidColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _articleIdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _articleGroupColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _descriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _quantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _minutesColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _searchByDescriptionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _layoutItemF8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _quantityButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _layoutItemQuantity As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _validationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents _clientIdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _layoutItemClientId As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _clientLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _clientLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _clientColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _clientColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _clientColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _clientColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _clientColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _lastVisitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _layoutItemLastVisit As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _lastStaffEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _layoutItemLastStaff As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _clientNotesEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _layoutItemNotes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _openClientCardButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _layoutItemOpenCard As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _deleteRowButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _layoutItemDeleteRow As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _noShowEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _appointmentCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lastVisitGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _layoutItemAppointments As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _layoutItemNoShow As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _deleteAppointmentButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _layoutItemDeleteAppointment As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _suspendedEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _laySospeso As DevExpress.XtraLayout.LayoutControlItem

#Region "variables"

    Dim _schedulerControl As SchedulerControl
    Dim _appointment As Appointment
    Dim _isNewAppointment As Boolean = False
    Dim _lockDepth As Integer

    Dim _unitOfWork As UnitOfWork = Nothing
    Dim _selectedClient As synoTro.dradeTor.cliente = Nothing
    Dim _appointmentRows As XPCollection(Of synoTro.testClass)
    Dim _dataSession As Session
    Dim _multiplier As Decimal = 1
    Dim _counter As Integer = 0
    Dim _appointmentController As ClientAppointmentController

    ''' <summary>
    ''' Both licence fields start in the restrictive state, so the limit holds until the check below
    ''' clears it.
    ''' </summary>
    Dim _genuineResult As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine
    Dim _enforceVisitLimit As Boolean = True
    Dim _isReadOnly As Boolean = False

#End Region

#Region "costruttore"

    ''' <summary>
    ''' Opens for a new or an existing appointment on parentScheduler. s supplies the data for the
    ''' appointment list, and SoloLettura locks the main inputs.
    ''' </summary>
    Public Sub New(ByVal parentScheduler As SchedulerControl, ByVal NewApp As Appointment, ByVal IsNew As Boolean, ByVal s As Session, ByVal SoloLettura As Boolean)
        _isNewAppointment = IsNew
        ' The controller is built from the raw arguments before InitializeComponent, so it does
        ' not rely on any designer control.
        _appointmentController = New ClientAppointmentController(parentScheduler, NewApp)

        _appointment = NewApp
        _schedulerControl = parentScheduler
        ' The lock covers designer setup and the first load of the collection; LoadAppointmentData
        ' runs only after EndLock.
        BeginLock()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' inizializziamo la lista delle appointments
        _dataSession = s
        ' The session has to be set before Load, so the rows come from the caller's session s and
        ' not from one set up by the designer.
        _appointmentsCollection.Session = s
        _appointmentsCollection.Load()
        EndLock()

        ' Add any initialization after the InitializeComponent() call.
        LoadAppointmentData()

        ' The title follows the appointment Id, not the IsNew argument, so the two can disagree.
        ' An Id of Nothing converts to Guid.Empty and reads as new; an Id of any type other than
        ' Guid makes CType throw.
        If CType(NewApp.Id, Guid) = Guid.Empty Then
            Me.Text = "Nuovo Appuntamento (VELOCE)"

        Else
            Me.Text = "Modifica Appuntamento (VELOCE)"
        End If

        ' Read-only mode disables the start date, client lookup, grid and both search buttons; end
        ' date, status, label, memo and the other buttons are left as they are here.
        If SoloLettura Then
            Me._startDateEdit.Enabled = False
            Me._clientLookup.Enabled = False
            _isReadOnly = True
            Me._gridControl.Enabled = False
            Me._visualSearchButton.Enabled = False
            Me._searchByDescriptionButton.Enabled = False
        End If

        Try

            ' Any exception from the licence call counts as NotGenuine, so a failing check leaves
            ' the visit limit enforced.
            _genuineResult = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            _genuineResult = synoTro.IsGenuineResult.NotGenuine

        End Try

        ' _enforceVisitLimit starts True and is cleared only when the result is accepted and the
        ' date has not expired; every other path keeps the limit.
        If GenuineChecker.IsAcceptedResult(_genuineResult) Then

            If Not GenuineChecker.IsDateExpired() Then
                _enforceVisitLimit = False
            Else
                _enforceVisitLimit = True
            End If

        End If
    End Sub

#End Region

#Region "dispose"

    ''' <summary>
    ''' The designer components are released only when disposing is True; the base class is always
    ''' called.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (_components Is Nothing) Then
                _components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
