' Stand-in for DevExpress.XtraEditors popup editors (PopupBaseEdit, LookUpEdit, ComboBoxEdit, ImageComboBoxEdit) and their repository items.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace Global.DevExpress.XtraEditors
    ' An editor with a drop-down; a hosted ComboBox raises QueryPopUp (cancellable), Popup, CloseUp and Closed.
    Public Class PopupBaseEdit
        Inherits ButtonEdit
        Public Sub New()
            Dim cb = Combo
            If cb Is Nothing Then Return
            AddHandler cb.DropDown, Sub()
                                        If Properties.ReadOnly Then cb.BeginInvoke(New Action(Sub() cb.DroppedDown = False)) : Return
                                        Dim e As New CancelEventArgs
                                        RaiseEvent QueryPopUp(Me, e)
                                        If e.Cancel Then cb.BeginInvoke(New Action(Sub() cb.DroppedDown = False)) Else RaiseEvent Popup(Me, EventArgs.Empty)
                                    End Sub
            AddHandler cb.DropDownClosed, Sub()
                                              RaiseEvent CloseUp(Me, New CloseUpEventArgs(EditValue))
                                              RaiseEvent Closed(Me, New ClosedEventArgs)
                                          End Sub
            AddHandler cb.SelectionChangeCommitted, Sub() If Updating = 0 Then OnItemPicked(cb.SelectedIndex)
            AddHandler cb.KeyDown, Sub(s, e)
                                       If Properties.ReadOnly AndAlso (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Delete) Then e.SuppressKeyPress = True : e.Handled = True
                                   End Sub
            AddHandler cb.KeyPress, Sub(s, e) If Properties.ReadOnly Then e.Handled = True
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPopupBase
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemPopupBase
            Get
                Return CType(MyBase.Properties, RepositoryItemPopupBase)
            End Get
        End Property
        Protected ReadOnly Property Combo As ComboBox
            Get
                Return TryCast(Inner, ComboBox)
            End Get
        End Property
        Protected Overrides Function ShowsButton(b As EditorButton) As Boolean
            Return b.Visible AndAlso Not (b.Kind = ButtonPredefines.Combo AndAlso (TypeOf Inner Is ComboBox OrElse TypeOf Inner Is DateTimePicker))
        End Function
        Protected Overrides Sub OnPropertiesChanged()
            If Combo IsNot Nothing Then
                Combo.DropDownStyle = If(Properties.TextEditStyle = TextEditStyles.Standard, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
                Combo.Enabled = True
            End If
            MyBase.OnPropertiesChanged()
        End Sub
        ' The user picked list row i.
        Protected Overridable Sub OnItemPicked(index As Integer)
        End Sub
        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return Combo IsNot Nothing AndAlso Combo.DroppedDown
            End Get
        End Property
        Public Overridable Sub ShowPopup()
            If Combo IsNot Nothing Then Combo.DroppedDown = True
        End Sub
        Public Overridable Sub ClosePopup()
            If Combo IsNot Nothing Then Combo.DroppedDown = False
        End Sub
        ''' <summary>
        ''' CancelPopup only closes the drop-down the same way ClosePopup does, and nothing is
        ''' discarded; DevExpress cancels the popup and drops any changes made in it.
        ''' </summary>
        Public Sub CancelPopup()
            ClosePopup()
        End Sub
        Public Event QueryPopUp As CancelEventHandler
        ''' <summary>
        ''' This stub never raises QueryCloseUp, so a handler cannot keep the list open; DevExpress
        ''' raises it before closing and lets the handler cancel the close.
        ''' </summary>
        Public Event QueryCloseUp As CancelEventHandler
        Public Event Popup As EventHandler
        Public Event CloseUp As CloseUpEventHandler
        Public Event Closed As ClosedEventHandler
    End Class

    ' A ComboBox over Properties.DataSource: rows show DisplayMember (and the columns in the list), EditValue is the row's ValueMember.
    Public Class LookUpEditBase
        Inherits PopupBaseEdit
        Private rows As New List(Of Object)
        Public Sub New()
            Combo.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            Combo.AutoCompleteSource = AutoCompleteSource.ListItems
            AddHandler Combo.DrawItem, AddressOf DrawRow
            AddHandler Combo.Leave, Sub() CommitText()
            AddHandler DataBindings.CollectionChanged, AddressOf BindingAdded
            AddHandler Combo.KeyDown, Sub(s, e)
                                          If e.KeyCode = Keys.Enter AndAlso Not Properties.ReadOnly Then CommitText()
                                          If (e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back) AndAlso Combo.DropDownStyle = ComboBoxStyle.DropDownList AndAlso Not Properties.ReadOnly Then SetValueFromUser(Nothing)
                                      End Sub
        End Sub
        ' EditValue bound to a reference property (the row object) while ValueMember names its key: the binding
        ' shows the row's key and writes back the row that has the picked key.
        Private Sub BindingAdded(sender As Object, e As CollectionChangeEventArgs)
            Dim b = TryCast(e.Element, Binding)
            If e.Action <> CollectionChangeAction.Add OrElse b Is Nothing OrElse b.PropertyName <> "EditValue" Then Return
            AddHandler b.Format, Sub(s, c)
                                     If IsRowObject(c.Value) AndAlso Properties.ValueMember <> "" Then c.Value = Properties.GetRowValue(c.Value)
                                 End Sub
            AddHandler b.Parse, Sub(s, c)
                                    ' An empty value is left to BaseEdit's parse (DBNull to Nothing).
                                    If c.Value Is Nothing OrElse TypeOf c.Value Is DBNull OrElse c.DesiredType.IsInstanceOfType(c.Value) OrElse IsRowObject(c.Value) OrElse c.DesiredType.IsValueType OrElse c.DesiredType Is GetType(String) Then Return
                                    ' A key the list does not hold leaves the bound object's value as it is.
                                    Dim r = Properties.GetDataSourceRowByKeyValue(c.Value)
                                    If r Is Nothing AndAlso b.BindingManagerBase IsNot Nothing AndAlso b.BindingManagerBase.Position >= 0 Then r = b.BindingManagerBase.GetItemProperties().Find(b.BindingMemberInfo.BindingField, True)?.GetValue(b.BindingManagerBase.Current)
                                    c.Value = r
                                End Sub
        End Sub
        Private Shared Function IsRowObject(v As Object) As Boolean
            Return v IsNot Nothing AndAlso Not TypeOf v Is DBNull AndAlso Not TypeOf v Is String AndAlso Not v.GetType().IsValueType
        End Function
        Protected Overrides Function CreateInnerControl() As Control
            ' The list always shows up to 12 rows here, and Properties.DropDownRows is not read;
            ' DevExpress sizes the popup by DropDownRows.
            Return New ComboBox With {.IntegralHeight = False, .MaxDropDownItems = 12}
        End Function
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEditBase
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEditBase
            Get
                Return CType(MyBase.Properties, RepositoryItemLookUpEditBase)
            End Get
        End Property
        Public Event ProcessNewValue As ProcessNewValueEventHandler
        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If Combo Is Nothing Then Return
            rows = Properties.GetRows()
            Combo.Items.Clear()
            Combo.Items.AddRange(rows.Select(Function(r) CObj(Properties.GetRowDisplayText(r))).ToArray())
            Dim cols = ListColumns()
            Combo.DrawMode = If(cols.Count > 1, DrawMode.OwnerDrawFixed, DrawMode.Normal)
            If cols.Count > 1 Then Combo.DropDownWidth = Math.Max(Width, cols.Sum(Function(c) If(c.Width > 0, c.Width, 80)))
            UpdateInner()
        End Sub
        ' Columns the list shows (LookUpEdit: Properties.Columns).
        Protected Overridable Function ListColumns() As List(Of LookUpColumnInfo)
            Return New List(Of LookUpColumnInfo)
        End Function
        ''' <summary>
        ''' Column captions are never drawn, and every cell is left-aligned whatever the column's
        ''' Alignment says; DevExpress lookups show a header row when ShowHeader is true and align
        ''' each column as set.
        ''' </summary>
        Private Sub DrawRow(sender As Object, e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index < 0 OrElse e.Index >= rows.Count Then Return
            Dim x = e.Bounds.X
            Dim cols = If((e.State And DrawItemState.ComboBoxEdit) <> 0, New List(Of LookUpColumnInfo), ListColumns())
            If cols.Count = 0 Then
                TextRenderer.DrawText(e.Graphics, Combo.Items(e.Index).ToString(), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.Left)
            End If
            For Each c In cols
                Dim w = If(c.Width > 0, c.Width, 80)
                TextRenderer.DrawText(e.Graphics, c.FormatValue(RepositoryItemLookUpEditBase.GetMember(rows(e.Index), c.FieldName)), e.Font, New Rectangle(x, e.Bounds.Y, w, e.Bounds.Height), e.ForeColor, TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
                x += w
            Next
        End Sub
        Protected Overrides Sub ShowValue(value As Object)
            If Combo Is Nothing Then Return
            Dim i = Properties.IndexOfValue(rows, value)
            If Combo.SelectedIndex <> i Then Combo.SelectedIndex = i
            If i < 0 Then Combo.Text = If(value Is Nothing OrElse TypeOf value Is DBNull, Properties.NullText, "")
        End Sub
        Protected Overrides Sub OnInnerTextChanged()
        End Sub
        ' The mask applies to typed text, not to the display text of a picked row.
        Protected Overrides Function TypedText() As String
            Return If(Combo.SelectedIndex >= 0, "", Combo.Text)
        End Function
        Protected Overrides Sub OnItemPicked(index As Integer)
            SetValueFromUser(If(index >= 0 AndAlso index < rows.Count, Properties.GetRowValue(rows(index)), Nothing))
        End Sub
        ' Typed text: a row with that display text is selected; other text goes to ProcessNewValue; empty text clears.
        ' Text left as the value shows it keeps the value, even one the list does not hold.
        Private Sub CommitText()
            If Updating > 0 OrElse Properties.ReadOnly OrElse Combo.DropDownStyle = ComboBoxStyle.DropDownList Then Return
            Dim t = Combo.Text
            If t = Text Then Return
            Dim i = rows.FindIndex(Function(r) String.Equals(Properties.GetRowDisplayText(r), t, StringComparison.CurrentCultureIgnoreCase))
            If i >= 0 Then
                OnItemPicked(i)
            ElseIf t = "" OrElse t = Properties.NullText Then
                SetValueFromUser(Nothing)
            Else
                Dim e As New ProcessNewValueEventArgs(t)
                RaiseEvent ProcessNewValue(Me, e)
                Properties.RaiseProcessNewValue(Me, e)
                OnPropertiesChanged()
                If e.Handled Then
                    i = rows.FindIndex(Function(r) String.Equals(Properties.GetRowDisplayText(r), Convert.ToString(e.DisplayValue), StringComparison.CurrentCultureIgnoreCase))
                    If i >= 0 Then OnItemPicked(i)
                End If
                UpdateInner()
            End If
        End Sub
        Public Overrides Property Text As String
            Get
                Return Properties.GetDisplayText(Me, EditValue)
            End Get
            Set(value As String)
                Dim r = rows.FirstOrDefault(Function(x) Properties.GetRowDisplayText(x) = value)
                If r IsNot Nothing Then EditValue = Properties.GetRowValue(r)
            End Set
        End Property
        Public Function GetSelectedDataRow() As Object
            Return Properties.GetDataSourceRowByKeyValue(EditValue)
        End Function
        Public Property ItemIndex As Integer
            Get
                Return Properties.IndexOfValue(rows, EditValue)
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < rows.Count, Properties.GetRowValue(rows(value)), Nothing)
            End Set
        End Property
        Public Function GetColumnValue(fieldName As String) As Object
            Dim r = GetSelectedDataRow()
            Return If(r Is Nothing, Nothing, RepositoryItemLookUpEditBase.GetMember(r, fieldName))
        End Function
        ' Re-reads the data source (after rows were added or changed).
        Public Sub RefreshEditValue()
            OnPropertiesChanged()
        End Sub
    End Class

    Public Class LookUpEdit
        Inherits LookUpEditBase
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEdit
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property
        Protected Overrides Function ListColumns() As List(Of LookUpColumnInfo)
            Return Properties.Columns.Where(Function(c) c.Visible).ToList()
        End Function
    End Class

    ' A ComboBox over Properties.Items; EditValue is the picked item (or the typed text when the text editor is enabled).
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit
        Protected Overrides Function CreateInnerControl() As Control
            Return New ComboBox
        End Function
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemComboBox
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property
        ' The inner list is refilled before the value is shown again (the value may have been set before the items).
        Protected Overrides Sub OnPropertiesChanged()
            If Combo IsNot Nothing Then
                Updating += 1
                Combo.Items.Clear()
                Combo.Items.AddRange(Properties.Items.Select(Function(i) CObj(If(Properties.ItemText(i), ""))).ToArray())
                Updating -= 1
            End If
            MyBase.OnPropertiesChanged()
        End Sub
        Protected Overrides Sub ShowValue(value As Object)
            If Combo Is Nothing Then Return
            Dim i = Properties.IndexOfValue(value)
            If i >= Combo.Items.Count Then i = -1
            If Combo.SelectedIndex <> i Then Combo.SelectedIndex = i
            If i < 0 Then Combo.Text = If(value Is Nothing OrElse TypeOf value Is DBNull, Properties.NullText, Properties.GetDisplayText(Me, value))
        End Sub
        Protected Overrides Sub OnItemPicked(index As Integer)
            SetValueFromUser(If(index >= 0, Properties.ItemValue(Properties.Items(index)), Nothing))
        End Sub
        Protected Overrides Sub OnInnerTextChanged()
            If Combo.DropDownStyle <> ComboBoxStyle.DropDown OrElse Combo.SelectedIndex >= 0 OrElse Combo.DroppedDown Then Return
            SetValueFromUser(If(Combo.Text = "", Nothing, Combo.Text))
        End Sub
        Public Property SelectedIndex As Integer
            Get
                Return Properties.IndexOfValue(EditValue)
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.ItemValue(Properties.Items(value)), Nothing)
            End Set
        End Property
        Public Property SelectedItem As Object
            Get
                Dim i = SelectedIndex
                Return If(i >= 0, Properties.Items(i), EditValue)
            End Get
            Set(value As Object)
                EditValue = Properties.ItemValue(value)
            End Set
        End Property
        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ImageComboBoxEdit
        Inherits ComboBoxEdit
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemImageComboBox
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemImageComboBox)
            End Get
        End Property
    End Class

End Namespace

Namespace Global.DevExpress.XtraEditors.Controls
    Public Class CloseUpEventArgs
        Inherits EventArgs
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object
        ''' <summary>
        ''' Nothing reads AcceptValue after CloseUp is raised, so setting it to False changes
        ''' nothing here; in DevExpress, False makes the editor drop the value chosen in the popup.
        ''' </summary>
        Public Property AcceptValue As Boolean = True
    End Class
    Public Delegate Sub CloseUpEventHandler(sender As Object, e As CloseUpEventArgs)
    Public Class ClosedEventArgs
        Inherits EventArgs
        Public Property CloseMode As Integer
    End Class
    Public Delegate Sub ClosedEventHandler(sender As Object, e As ClosedEventArgs)
End Namespace

Namespace Global.DevExpress.XtraEditors.Controls
    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String)
            Me.FieldName = fieldName
        End Sub
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName : Me.Caption = caption
        End Sub
        Public Sub New(fieldName As String, width As Integer)
            Me.FieldName = fieldName : Me.Width = width
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer)
            Me.FieldName = fieldName : Me.Caption = caption : Me.Width = width
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String, visible As Boolean, alignment As HorzAlignment)
            Me.New(fieldName, caption, width)
            Me.FormatType = formatType : Me.FormatString = formatString : Me.Visible = visible : Me.Alignment = alignment
        End Sub
        Public Property FieldName As String = ""
        Public Property Caption As String
        Public Property Width As Integer
        Public Property FormatType As FormatType
        Public Property FormatString As String
        Public Property Visible As Boolean = True
        Public Property Alignment As HorzAlignment
        Public Property SortOrder As Integer
        Public Function FormatValue(v As Object) As String
            Return New FormatInfo With {.FormatType = FormatType, .FormatString = FormatString}.GetDisplayText(v)
        End Function
    End Class
    Public Class LookUpColumnInfoCollection
        Inherits System.Collections.ObjectModel.Collection(Of LookUpColumnInfo)
        Public Sub AddRange(cols As LookUpColumnInfo())
            For Each c In cols : Add(c) : Next
        End Sub
        Default Public Overloads ReadOnly Property Item(fieldName As String) As LookUpColumnInfo
            Get
                Return Me.FirstOrDefault(Function(c) c.FieldName = fieldName)
            End Get
        End Property
    End Class

    Public Class ImageComboBoxItem
        Public Sub New()
        End Sub
        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description : Me.Value = value : Me.ImageIndex = imageIndex
        End Sub
        Public Sub New(description As String, value As Object)
            Me.New(description, value, -1)
        End Sub
        Public Property Description As String
        Public Property Value As Object
        Public Property ImageIndex As Integer = -1
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class ComboBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of Object)
        Public Event CollectionChanged As EventHandler
        Public Sub AddRange(values As IEnumerable)
            For Each i In values : Items.Add(i) : Next
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        ''' <summary>
        ''' BeginUpdate is empty, so each Add or Remove before EndUpdate still raises
        ''' CollectionChanged, and the owner's items are rebuilt every time; DevExpress holds change
        ''' notifications until EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item) : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As Object)
            MyBase.SetItem(index, item) : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace

Namespace Global.DevExpress.XtraEditors.Repository
    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public Property PopupFormSize As Size
        Public Property PopupFormMinSize As Size
        Public Property PopupSizeable As Boolean = True
        Public Property ShowPopupShadow As Boolean = True
        Public Property CloseOnOuterMouseClick As Boolean = True
        Public Property ImmediatePopup As Boolean
        Public Property ShowDropDown As Integer
        Public Property PopupBorderStyle As Integer
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject
    End Class

    ' Rows of a data source (XPCollection, lists, DataTable/DataView, BindingSource) with DisplayMember and ValueMember.
    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase
        Private fSource As Object, fDisplay As String = "", fValueMember As String = ""
        Private hooked As IBindingList
        Public Property DataSource As Object
            Get
                Return fSource
            End Get
            Set(value As Object)
                fSource = value
                If hooked IsNot Nothing Then RemoveHandler hooked.ListChanged, AddressOf SourceChanged
                hooked = TryCast(GetList(), IBindingList)
                If hooked IsNot Nothing Then AddHandler hooked.ListChanged, AddressOf SourceChanged
                OnPropertiesChanged()
            End Set
        End Property
        Private Sub SourceChanged(sender As Object, e As ListChangedEventArgs)
            OnPropertiesChanged()
        End Sub
        Public Property DisplayMember As String
            Get
                Return fDisplay
            End Get
            Set(value As String)
                fDisplay = If(value, "") : OnPropertiesChanged()
            End Set
        End Property
        Public Property ValueMember As String
            Get
                Return fValueMember
            End Get
            Set(value As String)
                fValueMember = If(value, "") : OnPropertiesChanged()
            End Set
        End Property
        Public Property SearchMode As SearchMode
        Public Property AutoSearchColumnIndex As Integer
        ''' <summary>
        ''' ShowHeader is stored but never read in this stub.
        ''' </summary>
        Public Property ShowHeader As Boolean = True
        Public Property ShowFooter As Boolean = True
        Public Property ShowLines As Boolean = True
        Public Property BestFitMode As BestFitMode
        Public Property DropDownRows As Integer = 7
        ''' <summary>
        ''' CaseSensitiveSearch is never read; the autocomplete and the display-text matching in the
        ''' editor ignore case either way.
        ''' </summary>
        Public Property CaseSensitiveSearch As Boolean
        Public Property PopupWidth As Integer
        Public Property HeaderClickMode As Integer
        Public Property PopupFilterMode As PopupFilterMode
        Public Event ProcessNewValue As ProcessNewValueEventHandler
        Public Sub RaiseProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
            RaiseEvent ProcessNewValue(sender, e)
        End Sub

        Public Function GetList() As IList
            If fSource Is Nothing Then Return Nothing
            Return TryCast(ListBindingHelper.GetList(fSource, ""), IList)
        End Function
        Private cache As List(Of Object), keys As Dictionary(Of Object, Integer)
        Protected Overrides Sub OnPropertiesChangedCore()
            cache = Nothing : keys = Nothing
        End Sub
        Public Function GetRows() As List(Of Object)
            If cache Is Nothing Then
                Dim l = GetList()
                cache = If(l Is Nothing, New List(Of Object), l.Cast(Of Object)().ToList())
            End If
            Return cache
        End Function
        ' Key normalised for lookups: numbers as Decimal, Guids as text.
        Private Shared Function NormKey(v As Object) As Object
            If RepositoryItemTextEdit.IsNumber(v) Then Return Convert.ToDecimal(v)
            If TypeOf v Is Guid Then Return v.ToString().ToLowerInvariant()
            Return v
        End Function
        Private Function IndexOfKey(value As Object) As Integer
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return -1
            Dim rows = GetRows()
            If keys Is Nothing Then
                keys = New Dictionary(Of Object, Integer)
                For i = 0 To rows.Count - 1
                    Dim k = NormKey(GetRowValue(rows(i)))
                    If k IsNot Nothing AndAlso Not keys.ContainsKey(k) Then keys(k) = i
                Next
            End If
            Dim r As Integer
            Return If(keys.TryGetValue(NormKey(value), r), r, rows.FindIndex(Function(x) SameKey(GetRowValue(x), value)))
        End Function
        ' A member of a row by (dotted) name: DataRowView columns or object properties.
        Public Shared Function GetMember(row As Object, name As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(name) Then Return row
            For Each part In name.Split("."c)
                If row Is Nothing OrElse TypeOf row Is DBNull Then Return Nothing
                Dim pd = TypeDescriptor.GetProperties(row).Find(part, True)
                If pd Is Nothing Then Return Nothing
                row = pd.GetValue(row)
            Next
            Return row
        End Function
        Public Function GetRowValue(row As Object) As Object
            Return GetMember(row, fValueMember)
        End Function
        Public Function GetRowDisplayText(row As Object) As String
            Dim v = If(fDisplay = "" AndAlso fValueMember <> "", GetMember(row, fValueMember), GetMember(row, fDisplay))
            Return If(v Is Nothing OrElse TypeOf v Is DBNull, "", Convert.ToString(v))
        End Function
        Friend Shared Function SameKey(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse TypeOf a Is DBNull Then Return b Is Nothing OrElse TypeOf b Is DBNull
            If b Is Nothing OrElse TypeOf b Is DBNull Then Return False
            If a.Equals(b) Then Return True
            If RepositoryItemTextEdit.IsNumber(a) AndAlso RepositoryItemTextEdit.IsNumber(b) Then Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
            If TypeOf a Is Guid OrElse TypeOf b Is Guid Then Return String.Equals(a.ToString(), b.ToString(), StringComparison.OrdinalIgnoreCase)
            Return False
        End Function
        Public Function IndexOfValue(rows As List(Of Object), value As Object) As Integer
            If rows Is cache Then Return IndexOfKey(value)
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return -1
            Return rows.FindIndex(Function(r) SameKey(GetRowValue(r), value))
        End Function
        Public Function GetDataSourceRowByKeyValue(keyValue As Object) As Object
            Dim i = IndexOfKey(keyValue)
            Return If(i < 0, Nothing, GetRows()(i))
        End Function
        Public Function GetRowByKeyValue(keyValue As Object) As Object
            Return GetDataSourceRowByKeyValue(keyValue)
        End Function
        Public Function GetDisplayValueByKeyValue(keyValue As Object) As Object
            Dim r = GetDataSourceRowByKeyValue(keyValue)
            Return If(r Is Nothing, Nothing, GetMember(r, If(fDisplay = "", fValueMember, fDisplay)))
        End Function
        Public Function GetKeyValueByDisplayText(text As String) As Object
            Dim r = GetRows().FirstOrDefault(Function(x) GetRowDisplayText(x) = text)
            Return If(r Is Nothing, Nothing, GetRowValue(r))
        End Function
        Protected Overrides Function FormatValue(value As Object, fmt As FormatInfo) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return NullText
            Dim r = GetDataSourceRowByKeyValue(value)
            Return If(r Is Nothing, "", GetRowDisplayText(r))
        End Function
        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim l = TryCast(item, RepositoryItemLookUpEditBase)
            If l Is Nothing Then Return
            fDisplay = l.DisplayMember : fValueMember = l.ValueMember : DataSource = l.DataSource
        End Sub
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase
        Public Sub New()
            AddHandler Columns.CollectionChangedInternal, Sub() OnPropertiesChanged()
        End Sub
        Public ReadOnly Property Columns As New LookUpColumns
        Public Class LookUpColumns
            Inherits LookUpColumnInfoCollection
            Friend Event CollectionChangedInternal As EventHandler
            Protected Overrides Sub InsertItem(index As Integer, item As LookUpColumnInfo)
                MyBase.InsertItem(index, item) : RaiseEvent CollectionChangedInternal(Me, EventArgs.Empty)
            End Sub
            Protected Overrides Sub ClearItems()
                MyBase.ClearItems() : RaiseEvent CollectionChangedInternal(Me, EventArgs.Empty)
            End Sub
        End Class
        Public Sub PopulateColumns()
            Columns.Clear()
            Dim l = GetList()
            If l Is Nothing Then Return
            For Each pd As PropertyDescriptor In ListBindingHelper.GetListItemProperties(l)
                Columns.Add(New LookUpColumnInfo(pd.Name, pd.DisplayName))
            Next
        End Sub
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public Sub New()
            AddHandler Items.CollectionChanged, Sub() OnPropertiesChanged()
        End Sub
        Public ReadOnly Property Items As New ComboBoxItemCollection
        ''' <summary>
        ''' Sorted is stored but never read, so items keep the order they were added in; DevExpress
        ''' sorts the list when Sorted is True.
        ''' </summary>
        Public Property Sorted As Boolean
        Public Property DropDownRows As Integer = 7
        Public Property CycleOnDblClick As Boolean = True
        Public Property UseCtrlScroll As Boolean
        Public Overridable Function ItemValue(item As Object) As Object
            Return item
        End Function
        Public Overridable Function ItemText(item As Object) As String
            Return Convert.ToString(item)
        End Function
        Public Function IndexOfValue(value As Object) As Integer
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return -1
            For i = 0 To Items.Count - 1
                If RepositoryItemLookUpEditBase.SameKey(ItemValue(Items(i)), value) Then Return i
            Next
            Return -1
        End Function
        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim c = TryCast(item, RepositoryItemComboBox)
            If c IsNot Nothing Then Items.AddRange(c.Items.ToList())
        End Sub
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox
        ''' <summary>
        ''' SmallImages and LargeImages are never read, and items are drawn as text only; a
        ''' DevExpress image combo box shows the image at each item's ImageIndex.
        ''' </summary>
        Public Property SmallImages As Object
        Public Property LargeImages As Object
        Public Property GlyphAlignment As HorzAlignment
        Public Overrides Function ItemValue(item As Object) As Object
            Return If(TypeOf item Is ImageComboBoxItem, CType(item, ImageComboBoxItem).Value, item)
        End Function
        Public Overrides Function ItemText(item As Object) As String
            Return If(TypeOf item Is ImageComboBoxItem, CType(item, ImageComboBoxItem).Description, Convert.ToString(item))
        End Function
        Protected Overrides Function FormatValue(value As Object, fmt As FormatInfo) As String
            Dim i = IndexOfValue(value)
            Return If(i >= 0, ItemText(Items(i)), MyBase.FormatValue(value, fmt))
        End Function
    End Class
End Namespace

Namespace Global.DevExpress.XtraEditors
    Public Enum PopupFilterMode
        [Default]
        StartsWith
        Contains
    End Enum
End Namespace
