' Base grid panel that subclasses extend by overriding Execute and ConfigureGridView.
' ConfigureGridView makes the whole view read-only. It restores a saved layout named from
' LayoutKey and enables the filter editor only when ro is False. It also hides the gid column from
' users and editors and locks the two date columns.
Imports DevExpress.XtraGrid.Views.Grid
Imports synoTro.dradeTor

Partial Public Class DataGridPanel
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IRunnable

    Protected Friend LayoutKey As String

    Protected Friend Sub New()
        InitializeComponent()
    End Sub

    Protected Friend Overridable Sub Execute() Implements IRunnable.Execute
    End Sub

    Protected Friend Sub ReloadGrid()
        UcGridCommands1.HideMoreItem()
    End Sub

    Protected Friend Overridable Sub ConfigureGridView(ByVal dxView As GridView, ByVal ro As Boolean)

        dxView.OptionsBehavior.ReadOnly = True

        If Not ro Then
            ' LayoutKey must already be set here, because it names the stored layout to restore.
            dxView.RestoreLayoutFromRegistry(AppConfiguration.FormatTitle(LayoutKey))
            dxView.OptionsFilter.AllowFilterEditor = True
        Else
            dxView.OptionsFilter.AllowFilterEditor = False
        End If

        ' The view must contain columns named after cliente's gid, dataUltimaModifica and
        ' dataCreazione properties, since each lookup by name is used directly.
        dxView.Columns(NameOf(cliente.gid)).Visible = False
        dxView.Columns(NameOf(cliente.gid)).OptionsColumn.ShowInCustomizationForm = False
        dxView.Columns(NameOf(cliente.gid)).OptionsColumn.ShowInExpressionEditor = False

        dxView.Columns(NameOf(cliente.dataUltimaModifica)).OptionsColumn.ReadOnly = True
        dxView.Columns(NameOf(cliente.dataCreazione)).OptionsColumn.ReadOnly = True
        dxView.OptionsDetail.EnableMasterViewMode = False

    End Sub

End Class
