' Stand-in for DevComponents DotNetBar (a commercial WinForms UI library no registry serves):
' the items (ButtonItem, CheckBoxItem, ComboBoxItem, TextBoxItem, LabelItem, ProgressBarItem,
' ItemContainer, GalleryContainer, ColorPickerDropDown, Office2007StartButton, RibbonTabItem,
' DockContainerItem, QatCustomizeItem) and the controls that show them (RibbonControl, RibbonBar,
' Bar). Each item makes one real Windows Forms control (its ItemControl: ButtonItem -> Button,
' CheckBoxItem -> CheckBox, ComboBoxItem -> ComboBoxEx, TextBoxItem -> TextBoxX, LabelItem ->
' Label, ProgressBarItem -> ProgressBar, ItemContainer -> FlowLayoutPanel) that its container
' lays out, keeps that control in step with Text / Enabled / Visible / Checked, and raises its
' own events (Click, CheckedChanged, SelectedIndexChanged, TextChanged, Key*) when the user uses
' the control. A ButtonItem with SubItems drops them down under it when clicked.
' From code: item.RaiseClick() does what a click does (CheckBoxItem toggles, RibbonTabItem
' selects its tab, ButtonItem with AutoCheckOnClick toggles) and raises Click.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace DevComponents.DotNetBar

#Region "Collection and layout helpers"
    ''' <summary>The items of a container (RibbonBar.Items, ButtonItem.SubItems ...). Changes re-lay the container out.</summary>
    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)

        Private ReadOnly _owner As Object
        Private _adding As Boolean

        Friend Sub New(owner As Object)
            _owner = owner
        End Sub

        ''' <summary>The control or item the collection belongs to.</summary>
        Public ReadOnly Property Owner As Object
            Get
                Return _owner
            End Get
        End Property

        ''' <summary>The item of that Name (as DotNetBar's SubItems("name")), Nothing when none is.</summary>
        Default Public Overloads ReadOnly Property Item(name As String) As BaseItem
            Get
                Return Me.FirstOrDefault(Function(it) it IsNot Nothing AndAlso it.Name = name)
            End Get
        End Property

        Public Sub AddRange(items As BaseItem())
            _adding = True
            Try
                For Each it As BaseItem In items
                    Add(it)
                Next
            Finally
                _adding = False
            End Try
            NotifyChanged()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.OwnerCollection = Me
            NotifyChanged()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As BaseItem)
            MyBase.SetItem(index, item)
            If item IsNot Nothing Then item.OwnerCollection = Me
            NotifyChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim old As BaseItem = Me(index)
            MyBase.RemoveItem(index)
            If old IsNot Nothing AndAlso old.OwnerCollection Is Me Then old.OwnerCollection = Nothing
            NotifyChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each old As BaseItem In Me
                If old IsNot Nothing AndAlso old.OwnerCollection Is Me Then old.OwnerCollection = Nothing
            Next
            MyBase.ClearItems()
            NotifyChanged()
        End Sub

        ''' <summary>Tells the owner to lay its items out again.</summary>
        Friend Sub NotifyChanged()
            If _adding Then Return
            Dim item = TryCast(_owner, BaseItem)
            If item IsNot Nothing Then item.OnSubItemsChanged() : Return
            Dim rb = TryCast(_owner, RibbonBar)
            If rb IsNot Nothing Then rb.LayoutItems() : Return
            Dim bar = TryCast(_owner, Bar)
            If bar IsNot Nothing Then bar.LayoutItems() : Return
            Dim rc = TryCast(_owner, RibbonControl)
            If rc IsNot Nothing Then rc.LayoutItems()
        End Sub
    End Class

    Friend Module ItemLayout
        ''' <summary>Puts the controls of the items into the panel, in order.</summary>
        Friend Sub Fill(panel As Control, items As IEnumerable(Of BaseItem))
            panel.SuspendLayout()
            panel.Controls.Clear()
            For Each it As BaseItem In items
                If it Is Nothing Then Continue For
                Dim c As Control = it.ItemControl
                If c Is Nothing Then Continue For
                c.Margin = If(it.BeginGroup, New Padding(10, 2, 2, 2), New Padding(2))
                panel.Controls.Add(c)
            Next
            panel.ResumeLayout(True)
        End Sub

        Friend ReadOnly Tips As New ToolTip()
    End Module

    ''' <summary>The drop-down that shows the SubItems of a ButtonItem or ButtonX under it.</summary>
    Friend NotInheritable Class ItemPopup
        Private Shared ReadOnly OpenPopups As New List(Of ToolStripDropDown)
        Private ReadOnly _dropDown As ToolStripDropDown
        Private ReadOnly _panel As FlowLayoutPanel
        Private ReadOnly _host As ToolStripControlHost

        Friend Sub New()
            _panel = New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .WrapContents = False,
                                               .Margin = Padding.Empty, .Padding = New Padding(2)}
            _host = New ToolStripControlHost(_panel) With {.AutoSize = False, .Margin = Padding.Empty, .Padding = Padding.Empty,
                                                           .ControlAlign = ContentAlignment.TopLeft}
            _panel.Tag = _host
            _dropDown = New ToolStripDropDown With {.AutoClose = True, .Padding = Padding.Empty}
            _dropDown.Items.Add(_host)
            ' Finalizing the host would dispose the item controls on the finalizer thread.
            GC.SuppressFinalize(_host)
            GC.SuppressFinalize(_dropDown)
            AddHandler _dropDown.Closed, Sub(s, e) OpenPopups.Remove(_dropDown)
            ' A combo box of an item in the drop-down opens its own list; using that list must not close the drop-down.
            AddHandler _dropDown.Closing, Sub(s, e)
                                              If e.CloseReason <> ToolStripDropDownCloseReason.ItemClicked AndAlso
                                                 e.CloseReason <> ToolStripDropDownCloseReason.CloseCalled AndAlso
                                                 AnyListOpen(_panel) Then e.Cancel = True
                                          End Sub
            ' The nested item panels take their final sizes once on screen; fit again then.
            AddHandler _dropDown.Opened, Sub(s, e) _dropDown.BeginInvoke(New MethodInvoker(AddressOf FitToContent))
        End Sub

        Private Shared Function AnyListOpen(c As Control) As Boolean
            For Each child As Control In c.Controls
                Dim cb = TryCast(child, ComboBox)
                If cb IsNot Nothing AndAlso cb.DroppedDown Then Return True
                If AnyListOpen(child) Then Return True
            Next
            Return False
        End Function

        ''' <summary>Lays the nested item panels out from the inside.</summary>
        Private Shared Sub LayoutNow(c As Control)
            For Each child As Control In c.Controls
                If TypeOf child Is FlowLayoutPanel Then LayoutNow(child)
            Next
            c.PerformLayout()
        End Sub

        ''' <summary>Sizes the drop-down to the laid-out item controls.</summary>
        Private Sub FitToContent()
            LayoutNow(_panel)
            Dim w As Integer = 40, h As Integer = 20
            For Each child As Control In _panel.Controls
                Dim pref As Size = If(child.AutoSize, child.GetPreferredSize(Size.Empty), child.Size)
                w = Math.Max(w, child.Left + Math.Max(child.Width, pref.Width) + child.Margin.Right + _panel.Padding.Right)
                h = Math.Max(h, child.Top + Math.Max(child.Height, pref.Height) + child.Margin.Bottom + _panel.Padding.Bottom)
            Next
            Dim sz As New Size(w, h)
            If _panel.Size <> sz Then _panel.Size = sz
            If _host.Size <> sz Then _host.Size = sz
            _dropDown.MinimumSize = New Size(w + 4, h + 4)
        End Sub

        Friend ReadOnly Property DropDown As ToolStripDropDown
            Get
                Return _dropDown
            End Get
        End Property

        ''' <summary>Takes the item controls back out of the drop-down and disposes it.</summary>
        Friend Sub Dispose()
            _panel.Controls.Clear()
            _dropDown.Dispose()
        End Sub

        Friend Sub Show(anchor As Control, items As IEnumerable(Of BaseItem))
            ItemLayout.Fill(_panel, items)
            FitToContent()
            ' Inside another drop-down, this one is its child so that the outer one stays open.
            Dim p As Control = anchor.Parent
            While p IsNot Nothing
                Dim ownerHost = TryCast(p.Tag, ToolStripControlHost)
                If ownerHost IsNot Nothing Then _dropDown.OwnerItem = ownerHost : Exit While
                p = p.Parent
            End While
            _dropDown.Show(anchor, New Point(0, anchor.Height))
            If Not OpenPopups.Contains(_dropDown) Then OpenPopups.Add(_dropDown)
        End Sub

        ''' <summary>Closes every open drop-down (after an item in one was clicked).</summary>
        Friend Shared Sub CloseAll()
            For Each d As ToolStripDropDown In OpenPopups.ToArray()
                d.Close(ToolStripDropDownCloseReason.ItemClicked)
            Next
            OpenPopups.Clear()
        End Sub
    End Class
#End Region

#Region "Items"
    ''' <summary>The base of all items: name, text, enabled, visible, tooltip, sub-items and the Click event.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class BaseItem
        Inherits Component

        Private _text As String = ""
        Private _enabled As Boolean = True
        Private _visible As Boolean = True
        Private _tooltip As String = ""
        Private _control As Control
        Private _owner As SubItemsCollection

        Public Event Click As EventHandler

        Public Sub New()
            SubItems = New SubItemsCollection(Me)
        End Sub

        Private _name As String = ""

        Public Property Name As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = If(value, "")
                SyncItemControl()
            End Set
        End Property

        Public ReadOnly Property SubItems As SubItemsCollection
        Public Property BeginGroup As Boolean
        Public Property CanCustomize As Boolean = True
        Public Property GlobalItem As Boolean = True
        Public Property AutoCollapseOnClick As Boolean = True
        Public Property Stretch As Boolean
        Public Property ItemAlignment As eItemAlignment

        ''' <summary>The collection this item is in (its container's Items or another item's SubItems).</summary>
        Friend Property OwnerCollection As SubItemsCollection
            Get
                Return _owner
            End Get
            Set(value As SubItemsCollection)
                _owner = value
            End Set
        End Property

        ''' <summary>The item or control that holds this item.</summary>
        Public ReadOnly Property Parent As Object
            Get
                Return _owner?.Owner
            End Get
        End Property

        Public Overridable Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                SyncItemControl()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                SyncItemControl()
            End Set
        End Property

        ''' <summary>The item's own visibility setting (not whether its container is on screen).</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                SyncItemControl()
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return _tooltip
            End Get
            Set(value As String)
                _tooltip = If(value, "")
                SyncItemControl()
            End Set
        End Property

        ''' <summary>The Windows Forms control that shows this item (made on first use; Nothing for items that show nothing).</summary>
        <Browsable(False)>
        Public Overridable ReadOnly Property ItemControl As Control
            Get
                If _control Is Nothing Then
                    _control = CreateItemControl()
                    If _control IsNot Nothing Then
                        UpdateItemControl(_control)
                    End If
                End If
                Return _control
            End Get
        End Property

        Protected Overridable Function CreateItemControl() As Control
            Return Nothing
        End Function

        ''' <summary>Copies the item's state to its control.</summary>
        Protected Overridable Sub UpdateItemControl(c As Control)
            c.Name = _name
            If SyncsText Then c.Text = _text
            c.Enabled = _enabled
            c.Visible = _visible
            If _tooltip <> "" OrElse ItemLayout.Tips.GetToolTip(c) <> "" Then ItemLayout.Tips.SetToolTip(c, _tooltip)
        End Sub

        Protected Overridable ReadOnly Property SyncsText As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Sub SyncItemControl()
            If _control IsNot Nothing Then UpdateItemControl(_control)
        End Sub

        ''' <summary>Called when SubItems change.</summary>
        Friend Overridable Sub OnSubItemsChanged()
        End Sub

        ''' <summary>Does what a user's click on the item does, and raises Click.</summary>
        Public Overridable Sub RaiseClick()
            If Not _enabled Then Return
            OnClick(EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
            If AutoCollapseOnClick AndAlso SubItems.Count = 0 Then ItemPopup.CloseAll()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _control IsNot Nothing Then _control.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Function ToString() As String
            Return If(String.IsNullOrEmpty(Name), _text, Name)
        End Function
    End Class

    ''' <summary>A button (a Windows Forms Button). With SubItems a click drops them down; with AutoCheckOnClick a click toggles Checked.</summary>
    Public Class ButtonItem
        Inherits BaseItem

        Private _checked As Boolean
        Private _image As Image
        Private _imageFixedSize As Size = Size.Empty
        Private _imagePosition As eImagePosition = eImagePosition.Left
        Private _fixedSize As Size = Size.Empty
        Private _fontBold As Boolean
        Private _foreColor As Color = Color.Empty
        Private _popup As ItemPopup

        Public Event CheckedChanged As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(name As String, text As String)
            Me.Name = name
            Me.Text = text
        End Sub

        Public Property AutoCheckOnClick As Boolean
        ''' <summary>
        ''' AutoExpandOnClick is only stored in this stub. Any click on a ButtonItem that has
        ''' SubItems drops them down, whatever this flag says. In DotNetBar, without
        ''' AutoExpandOnClick the drop-down opens only from the expand part of the button.
        ''' </summary>
        Public Property AutoExpandOnClick As Boolean
        Public Property ButtonStyle As eButtonStyle
        Public Property ColorTable As eButtonColor
        Public Property ImageListSizeSelection As eButtonImageListSelection
        Public Property ImagePaddingHorizontal As Integer
        Public Property ImagePaddingVertical As Integer
        Public Property PopupWidth As Integer
        Public Property SubItemsExpandWidth As Integer

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If value = _checked Then Return
                _checked = value
                SyncItemControl()
                OnCheckedChanged(EventArgs.Empty)
            End Set
        End Property

        Protected Overridable Sub OnCheckedChanged(e As EventArgs)
            RaiseEvent CheckedChanged(Me, e)
        End Sub

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                SyncItemControl()
            End Set
        End Property

        Public Property ImageFixedSize As Size
            Get
                Return _imageFixedSize
            End Get
            Set(value As Size)
                _imageFixedSize = value
                SyncItemControl()
            End Set
        End Property

        Public Property ImagePosition As eImagePosition
            Get
                Return _imagePosition
            End Get
            Set(value As eImagePosition)
                _imagePosition = value
                SyncItemControl()
            End Set
        End Property

        Public Property FixedSize As Size
            Get
                Return _fixedSize
            End Get
            Set(value As Size)
                _fixedSize = value
                SyncItemControl()
            End Set
        End Property

        Public Property FontBold As Boolean
            Get
                Return _fontBold
            End Get
            Set(value As Boolean)
                _fontBold = value
                SyncItemControl()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                SyncItemControl()
            End Set
        End Property

        Protected Overrides Function CreateItemControl() As Control
            Dim b As New Button With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .UseVisualStyleBackColor = True,
                                      .MinimumSize = New Size(24, 24)}
            AddHandler b.Click, Sub(s, e) UserClicked()
            Return b
        End Function

        Protected Overrides Sub UpdateItemControl(c As Control)
            MyBase.UpdateItemControl(c)
            Dim b = TryCast(c, Button)
            If b Is Nothing Then Return
            b.Image = ImageHelp.Fit(_image, _imageFixedSize)
            Select Case _imagePosition
                Case eImagePosition.Top : b.TextImageRelation = TextImageRelation.ImageAboveText
                Case eImagePosition.Bottom : b.TextImageRelation = TextImageRelation.TextAboveImage
                Case eImagePosition.Right : b.TextImageRelation = TextImageRelation.TextBeforeImage
                Case Else : b.TextImageRelation = TextImageRelation.ImageBeforeText
            End Select
            If _fixedSize.Width > 0 AndAlso _fixedSize.Height > 0 Then
                b.AutoSize = False
                b.Size = _fixedSize
            End If
            If Not _foreColor.IsEmpty Then b.ForeColor = _foreColor
            If _fontBold AndAlso Not b.Font.Bold Then b.Font = New Font(b.Font, FontStyle.Bold)
            If _checked Then
                b.BackColor = Color.FromArgb(255, 219, 145)
            Else
                b.BackColor = SystemColors.Control
                b.UseVisualStyleBackColor = True
            End If
        End Sub

        ''' <summary>A click on the item's control: the click itself, then the drop-down of SubItems if there are any.</summary>
        Protected Overridable Sub UserClicked()
            RaiseClick()
            ShowSubItems_()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _popup IsNot Nothing Then _popup.Dispose() : _popup = Nothing
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>Drops the visible SubItems down under the item's control.</summary>
        Friend Sub ShowSubItems_()
            Dim c As Control = ItemControl
            If SubItems.Count = 0 OrElse c Is Nothing OrElse Not c.IsHandleCreated OrElse Not c.Visible Then Return
            If _popup Is Nothing Then _popup = New ItemPopup()
            _popup.Show(c, SubItems)
        End Sub

        ''' <summary>Whether the drop-down of SubItems is open; setting it opens or closes it (the item's control must be on screen).</summary>
        <Browsable(False)>
        Public Property Expanded As Boolean
            Get
                Return _popup IsNot Nothing AndAlso _popup.DropDown.Visible
            End Get
            Set(value As Boolean)
                If value Then
                    ShowSubItems_()
                ElseIf _popup IsNot Nothing Then
                    _popup.DropDown.Close(ToolStripDropDownCloseReason.CloseCalled)
                End If
            End Set
        End Property

        Public Overrides Sub RaiseClick()
            If Not Enabled Then Return
            If AutoCheckOnClick Then Checked = Not Checked
            OnClick(EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>The application button at the left of a ribbon; a click drops its SubItems (the application menu) down.</summary>
    Public Class Office2007StartButton
        Inherits ButtonItem
        Public Property HotTrackingStyle As eHotTrackingStyle
        ''' <summary>
        ''' ShowSubItems is only stored here. A click on this button drops its SubItems down even
        ''' when ShowSubItems is False. In DotNetBar, False keeps the sub-items from being shown.
        ''' </summary>
        Public Property ShowSubItems As Boolean = True
    End Class

    ''' <summary>A button whose click lets the user pick a colour; raises SelectedColorChanged.</summary>
    Public Class ColorPickerDropDown
        Inherits ButtonItem

        Private _selectedColor As Color = Color.Empty

        Public Event SelectedColorChanged As EventHandler

        Public Property SelectedColor As Color
            Get
                Return _selectedColor
            End Get
            Set(value As Color)
                If value = _selectedColor Then Return
                _selectedColor = value
                RaiseEvent SelectedColorChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>
        ''' In this stub a click raises Click and then opens the standard Windows Forms ColorDialog,
        ''' seeded with the current colour. SelectedColor changes only when that dialog returns OK.
        ''' DotNetBar's ColorPickerDropDown instead drops down a palette of colours under the
        ''' button.
        ''' </summary>
        Protected Overrides Sub UserClicked()
            RaiseClick()
            Using dlg As New ColorDialog()
                If Not _selectedColor.IsEmpty Then dlg.Color = _selectedColor
                If dlg.ShowDialog(ItemControl?.FindForm()) = DialogResult.OK Then SelectedColor = dlg.Color
            End Using
        End Sub
    End Class

    ''' <summary>A tab of a RibbonControl; selecting it (click, RaiseClick or Checked = True) shows its Panel.</summary>
    Public Class RibbonTabItem
        Inherits ButtonItem

        Private _panel As RibbonPanel

        Public Property Panel As RibbonPanel
            Get
                Return _panel
            End Get
            Set(value As RibbonPanel)
                _panel = value
                Ribbon?.UpdatePanels()
            End Set
        End Property

        ''' <summary>The RibbonControl whose tab this is.</summary>
        Friend ReadOnly Property Ribbon As RibbonControl
            Get
                Return TryCast(Parent, RibbonControl)
            End Get
        End Property

        Public Sub [Select]()
            Checked = True
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked Then Ribbon?.SelectTab(Me) Else Ribbon?.UpdatePanels()
            MyBase.OnCheckedChanged(e)
        End Sub

        Public Overrides Sub RaiseClick()
            If Not Enabled Then Return
            Checked = True
            OnClick(EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Event data of CheckBoxItem.CheckedChanged.</summary>
    Public Class CheckBoxChangeEventArgs
        Inherits EventArgs
        Public Sub New(newChecked As Boolean)
            Me.NewChecked = newChecked
        End Sub
        Public ReadOnly Property NewChecked As Boolean
    End Class

    ''' <summary>A check box (a Windows Forms CheckBox); raises CheckedChanged when it changes.</summary>
    Public Class CheckBoxItem
        Inherits BaseItem

        Private _checkState As CheckState = CheckState.Unchecked

        Public Event CheckedChanged(sender As Object, e As CheckBoxChangeEventArgs)

        Public Property Checked As Boolean
            Get
                Return _checkState <> CheckState.Unchecked
            End Get
            Set(value As Boolean)
                CheckState = If(value, CheckState.Checked, CheckState.Unchecked)
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                Return _checkState
            End Get
            Set(value As CheckState)
                If value = _checkState Then Return
                Dim wasChecked As Boolean = Checked
                _checkState = value
                SyncItemControl()
                If wasChecked <> Checked Then RaiseEvent CheckedChanged(Me, New CheckBoxChangeEventArgs(Checked))
            End Set
        End Property

        Protected Overrides Function CreateItemControl() As Control
            Dim cb As New CheckBox With {.AutoSize = True}
            AddHandler cb.CheckStateChanged, Sub(s, e) CheckState = cb.CheckState
            AddHandler cb.CheckedChanged, Sub(s, e) CheckState = cb.CheckState
            AddHandler cb.Click, Sub(s, e) OnClick(EventArgs.Empty)
            Return cb
        End Function

        Protected Overrides Sub UpdateItemControl(c As Control)
            MyBase.UpdateItemControl(c)
            Dim cb = TryCast(c, CheckBox)
            If cb IsNot Nothing AndAlso cb.CheckState <> _checkState Then cb.CheckState = _checkState
        End Sub

        ''' <summary>Toggles the check (as a user's click does) and raises Click.</summary>
        Public Overrides Sub RaiseClick()
            If Not Enabled Then Return
            Checked = Not Checked
            OnClick(EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A combo box (a ComboBoxEx); Items, SelectedIndex, SelectedItem and Text are the combo box's.</summary>
    Public Class ComboBoxItem
        Inherits BaseItem

        Public Event SelectedIndexChanged As EventHandler
        Public Event TextChanged As EventHandler

        Public Sub New()
            Dim unused As Control = ItemControl
        End Sub

        Protected Overrides Function CreateItemControl() As Control
            Dim cb As New Controls.ComboBoxEx With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 120}
            AddHandler cb.SelectedIndexChanged, Sub(s, e) RaiseEvent SelectedIndexChanged(Me, e)
            AddHandler cb.TextChanged, Sub(s, e) RaiseEvent TextChanged(Me, e)
            Return cb
        End Function

        Protected Overrides ReadOnly Property SyncsText As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>The combo box that shows the item.</summary>
        Public ReadOnly Property ComboBoxEx As Controls.ComboBoxEx
            Get
                Return DirectCast(ItemControl, Controls.ComboBoxEx)
            End Get
        End Property

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return ComboBoxEx.Items
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return ComboBoxEx.Text
            End Get
            Set(value As String)
                ComboBoxEx.Text = value
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return ComboBoxEx.SelectedIndex
            End Get
            Set(value As Integer)
                If value < ComboBoxEx.Items.Count Then ComboBoxEx.SelectedIndex = value
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Return ComboBoxEx.SelectedItem
            End Get
            Set(value As Object)
                ComboBoxEx.SelectedItem = value
            End Set
        End Property

        Public Property ComboWidth As Integer
            Get
                Return ComboBoxEx.Width
            End Get
            Set(value As Integer)
                ComboBoxEx.Width = value
            End Set
        End Property

        Public Property DropDownHeight As Integer
            Get
                Return ComboBoxEx.DropDownHeight
            End Get
            Set(value As Integer)
                If value > 0 Then ComboBoxEx.DropDownHeight = value
            End Set
        End Property

        Public Property DropDownStyle As ComboBoxStyle
            Get
                Return ComboBoxEx.DropDownStyle
            End Get
            Set(value As ComboBoxStyle)
                ComboBoxEx.DropDownStyle = value
            End Set
        End Property

        Public Property ItemHeight As Integer
            Get
                Return ComboBoxEx.ItemHeight
            End Get
            Set(value As Integer)
                If value > 0 Then ComboBoxEx.ItemHeight = value
            End Set
        End Property
    End Class

    ''' <summary>A text box (a TextBoxX); Text is the text box's.</summary>
    Public Class TextBoxItem
        Inherits BaseItem

        Private _focusHighlightEnabled As Boolean
        Private _focusHighlightColor As Color = Color.FromArgb(255, 255, 213)
        Private _normalBackColor As Color = Color.Empty

        Public Event TextChanged As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event KeyUp As KeyEventHandler
        Public Event GotFocus As EventHandler
        Public Event LostFocus As EventHandler

        Public Sub New()
            Dim unused As Control = ItemControl
        End Sub

        Protected Overrides Function CreateItemControl() As Control
            Dim tb As New Controls.TextBoxX With {.Width = 120}
            AddHandler tb.TextChanged, Sub(s, e) RaiseEvent TextChanged(Me, e)
            AddHandler tb.KeyDown, Sub(s, e) RaiseEvent KeyDown(Me, e)
            AddHandler tb.KeyPress, Sub(s, e) RaiseEvent KeyPress(Me, e)
            AddHandler tb.KeyUp, Sub(s, e) RaiseEvent KeyUp(Me, e)
            AddHandler tb.Enter, Sub(s, e)
                                     If _focusHighlightEnabled Then
                                         _normalBackColor = tb.BackColor
                                         tb.BackColor = _focusHighlightColor
                                     End If
                                     RaiseEvent GotFocus(Me, e)
                                 End Sub
            AddHandler tb.Leave, Sub(s, e)
                                     If _focusHighlightEnabled AndAlso Not _normalBackColor.IsEmpty Then tb.BackColor = _normalBackColor
                                     RaiseEvent LostFocus(Me, e)
                                 End Sub
            Return tb
        End Function

        Protected Overrides ReadOnly Property SyncsText As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>The text box that shows the item.</summary>
        Public ReadOnly Property TextBox As Controls.TextBoxX
            Get
                Return DirectCast(ItemControl, Controls.TextBoxX)
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return TextBox.Text
            End Get
            Set(value As String)
                TextBox.Text = value
            End Set
        End Property

        Public Property TextBoxWidth As Integer
            Get
                Return TextBox.Width
            End Get
            Set(value As Integer)
                TextBox.Width = value
            End Set
        End Property

        Public Property WatermarkText As String
            Get
                Return TextBox.WatermarkText
            End Get
            Set(value As String)
                TextBox.WatermarkText = value
            End Set
        End Property

        Public Property WatermarkColor As Color = SystemColors.GrayText

        Public Property FocusHighlightEnabled As Boolean
            Get
                Return _focusHighlightEnabled
            End Get
            Set(value As Boolean)
                _focusHighlightEnabled = value
            End Set
        End Property

        Public Property FocusHighlightColor As Color
            Get
                Return _focusHighlightColor
            End Get
            Set(value As Color)
                _focusHighlightColor = value
            End Set
        End Property

        Public Sub Focus()
            TextBox.Focus()
        End Sub
    End Class

    ''' <summary>A text label (a Windows Forms Label).</summary>
    Public Class LabelItem
        Inherits BaseItem

        Private _backColor As Color = Color.Empty
        Private _foreColor As Color = Color.Empty
        Private _font As Font
        Private _image As Image
        Private _width As Integer
        Private _paddingTop As Integer
        Private _paddingBottom As Integer
        Private _textAlignment As StringAlignment = StringAlignment.Near

        Public Sub New()
        End Sub

        Public Sub New(name As String, text As String)
            Me.Name = name
            Me.Text = text
        End Sub

        ''' <summary>
        ''' BorderSide and BorderType are only stored; UpdateItemControl never draws a border on the
        ''' Label. In DotNetBar a LabelItem draws the border those two properties describe.
        ''' </summary>
        Public Property BorderSide As eBorderSide
        Public Property BorderType As eBorderType

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                SyncItemControl()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                SyncItemControl()
            End Set
        End Property

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                SyncItemControl()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                SyncItemControl()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                SyncItemControl()
            End Set
        End Property

        Public Property PaddingTop As Integer
            Get
                Return _paddingTop
            End Get
            Set(value As Integer)
                _paddingTop = value
                SyncItemControl()
            End Set
        End Property

        Public Property PaddingBottom As Integer
            Get
                Return _paddingBottom
            End Get
            Set(value As Integer)
                _paddingBottom = value
                SyncItemControl()
            End Set
        End Property

        Public Property TextAlignment As StringAlignment
            Get
                Return _textAlignment
            End Get
            Set(value As StringAlignment)
                _textAlignment = value
                SyncItemControl()
            End Set
        End Property

        Protected Overrides Function CreateItemControl() As Control
            Dim l As New Label With {.AutoSize = True}
            AddHandler l.Click, Sub(s, e) OnClick(EventArgs.Empty)
            Return l
        End Function

        Protected Overrides Sub UpdateItemControl(c As Control)
            MyBase.UpdateItemControl(c)
            Dim l = TryCast(c, Label)
            If l Is Nothing Then Return
            If Not _backColor.IsEmpty Then l.BackColor = _backColor
            If Not _foreColor.IsEmpty Then l.ForeColor = _foreColor
            If _font IsNot Nothing Then l.Font = _font
            l.Image = _image
            l.ImageAlign = ContentAlignment.MiddleLeft
            l.Padding = New Padding(If(_image Is Nothing, 0, _image.Width + 2), _paddingTop, 0, _paddingBottom)
            l.TextAlign = ImageHelp.ToContent(_textAlignment, StringAlignment.Center)
            If _width > 0 Then
                l.AutoSize = False
                l.Width = _width
                l.Height = l.PreferredHeight + _paddingTop + _paddingBottom
            End If
        End Sub
    End Class

    ''' <summary>A progress bar (a Windows Forms ProgressBar). Value is kept between 0 and Maximum.</summary>
    Public Class ProgressBarItem
        Inherits BaseItem

        Private _maximum As Integer = 100
        Private _value As Integer

        Public ReadOnly Property BackStyle As New ElementStyle
        Public Property ChunkGradientAngle As Single
        Public Property MenuVisibility As eMenuVisibility
        Public Property RecentlyUsed As Boolean

        Public Property Maximum As Integer
            Get
                Return _maximum
            End Get
            Set(value As Integer)
                _maximum = value
                If _value > Math.Max(0, _maximum) Then _value = Math.Max(0, _maximum)
                SyncItemControl()
            End Set
        End Property

        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(value As Integer)
                _value = Math.Max(0, Math.Min(value, Math.Max(0, _maximum)))
                SyncItemControl()
            End Set
        End Property

        Protected Overrides Function CreateItemControl() As Control
            Return New ProgressBar With {.Width = 150, .Height = 18}
        End Function

        Protected Overrides ReadOnly Property SyncsText As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides Sub UpdateItemControl(c As Control)
            MyBase.UpdateItemControl(c)
            Dim p = TryCast(c, ProgressBar)
            If p Is Nothing Then Return
            p.Minimum = 0
            p.Value = 0
            p.Maximum = Math.Max(0, _maximum)
            p.Value = _value
        End Sub
    End Class

    ''' <summary>Lays its SubItems out in a row (Horizontal) or a column (Vertical): a FlowLayoutPanel.</summary>
    Public Class ItemContainer
        Inherits BaseItem

        Private _orientation As eOrientation = eOrientation.Horizontal
        Private _minimumSize As Size = Size.Empty

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property HorizontalItemAlignment As eHorizontalItemsAlignment
        Public Property VerticalItemAlignment As eVerticalItemsAlignment
        ''' <summary>
        ''' ItemSpacing and both item-alignment properties are only stored here. The FlowLayoutPanel
        ''' spaces its items by each control's Margin as set in ItemLayout.Fill, which is 2 pixels,
        ''' or 10 on the left for a BeginGroup item. In DotNetBar the container places its items by
        ''' these settings.
        ''' </summary>
        Public Property ItemSpacing As Integer

        Public Property LayoutOrientation As eOrientation
            Get
                Return _orientation
            End Get
            Set(value As eOrientation)
                _orientation = value
                SyncItemControl()
            End Set
        End Property

        Public Property MinimumSize As Size
            Get
                Return _minimumSize
            End Get
            Set(value As Size)
                _minimumSize = value
                SyncItemControl()
            End Set
        End Property

        Protected Overrides Function CreateItemControl() As Control
            Dim p As New FlowLayoutPanel With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .WrapContents = False,
                                               .Margin = Padding.Empty, .Padding = Padding.Empty}
            ItemLayout.Fill(p, SubItems)
            Return p
        End Function

        Protected Overrides ReadOnly Property SyncsText As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides Sub UpdateItemControl(c As Control)
            MyBase.UpdateItemControl(c)
            Dim p = TryCast(c, FlowLayoutPanel)
            If p Is Nothing Then Return
            p.FlowDirection = If(_orientation = eOrientation.Vertical, FlowDirection.TopDown, FlowDirection.LeftToRight)
            p.MinimumSize = _minimumSize
        End Sub

        Friend Overrides Sub OnSubItemsChanged()
            Dim p As Control = ItemControl
            If p IsNot Nothing Then ItemLayout.Fill(p, SubItems)
        End Sub
    End Class

    ''' <summary>A container of (usually recent-file) items, laid out like an ItemContainer.</summary>
    Public Class GalleryContainer
        Inherits ItemContainer
        Public Property EnableGalleryPopup As Boolean = True
        Public Property MultiLine As Boolean = True
        Public Property PopupUsesStandardScrollbars As Boolean = True
    End Class

    ''' <summary>The item of a Bar that shows a docked panel: its Control.</summary>
    Public Class DockContainerItem
        Inherits BaseItem

        Private _control As Control

        Public Property Control As Control
            Get
                Return _control
            End Get
            Set(value As Control)
                _control = value
                OwnerCollection?.NotifyChanged()
            End Set
        End Property

        Public Overrides ReadOnly Property ItemControl As Control
            Get
                Return _control
            End Get
        End Property
    End Class

    ''' <summary>The customise menu of a ribbon's quick-access toolbar: shows nothing here.</summary>
    Public Class QatCustomizeItem
        Inherits BaseItem
    End Class
#End Region

#Region "Containers"
    ''' <summary>
    ''' A ribbon: a strip with the quick-access items and one button per RibbonTabItem, and below it
    ''' the RibbonPanel of the selected tab (the panels are added to Controls by the form).
    ''' </summary>
    Public Class RibbonControl
        Inherits Panel

        Private ReadOnly _strip As FlowLayoutPanel

        Public Sub New()
            _strip = New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink,
                                               .WrapContents = True, .Margin = Padding.Empty, .Padding = New Padding(1)}
            Controls.Add(_strip)
            Items = New SubItemsCollection(Me)
            QuickToolbarItems = New SubItemsCollection(Me)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
        Public ReadOnly Property QuickToolbarItems As SubItemsCollection
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property CaptionVisible As Boolean
        Public Property KeyTipsFont As Font
        ''' <summary>
        ''' Style is only stored; the ribbon shows plain Windows Forms controls in a
        ''' FlowLayoutPanel. In DotNetBar the ribbon is painted in the chosen visual style.
        ''' </summary>
        Public Property Style As eDotNetBarStyle
        Public Property TabGroupHeight As Integer
        Public Property UseCustomizeDialog As Boolean = True

        ''' <summary>The strip that holds the quick-access items and the tab buttons.</summary>
        Public ReadOnly Property TabStrip As FlowLayoutPanel
            Get
                Return _strip
            End Get
        End Property

        Public Property SelectedRibbonTabItem As RibbonTabItem
            Get
                For Each t As RibbonTabItem In Items.OfType(Of RibbonTabItem)()
                    If t.Checked Then Return t
                Next
                Return Nothing
            End Get
            Set(value As RibbonTabItem)
                If value IsNot Nothing Then value.Checked = True
            End Set
        End Property

        Friend Sub LayoutItems()
            If Items Is Nothing OrElse QuickToolbarItems Is Nothing Then Return
            ItemLayout.Fill(_strip, QuickToolbarItems.Concat(Items))
            ' A gap between the quick-access items and the first tab.
            Dim firstTab As BaseItem = Items.FirstOrDefault(Function(it) it IsNot Nothing AndAlso it.ItemControl IsNot Nothing)
            If firstTab IsNot Nothing AndAlso QuickToolbarItems.Count > 0 Then firstTab.ItemControl.Margin = New Padding(16, 2, 2, 2)
            UpdatePanels()
        End Sub

        ''' <summary>Makes tab the only checked tab and shows its panel.</summary>
        Friend Sub SelectTab(tab As RibbonTabItem)
            For Each t As RibbonTabItem In Items.OfType(Of RibbonTabItem)().ToArray()
                If t IsNot tab AndAlso t.Checked Then t.Checked = False
            Next
            UpdatePanels()
        End Sub

        ''' <summary>Shows the panel of the checked tab and hides the others.</summary>
        Friend Sub UpdatePanels()
            If Items Is Nothing Then Return
            Dim tabs = Items.OfType(Of RibbonTabItem)().ToArray()
            If Not tabs.Any(Function(t) t.Checked) Then Return
            For Each t As RibbonTabItem In tabs
                If t.Panel IsNot Nothing Then
                    t.Panel.Visible = t.Checked
                    If t.Checked Then t.Panel.BringToFront()
                End If
            Next
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ' The strip keeps the last place so that it docks to the top before the panels fill the rest.
            If e.Control IsNot _strip Then _strip.SendToBack()
            UpdatePanels()
        End Sub
    End Class

    ''' <summary>A group of items on a ribbon page with its title (Text) underneath.</summary>
    Public Class RibbonBar
        Inherits Panel

        Private ReadOnly _flow As FlowLayoutPanel
        Private ReadOnly _title As Label

        Public Sub New()
            _flow = New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = True, .Margin = Padding.Empty, .Padding = New Padding(1)}
            _title = New Label With {.Dock = DockStyle.Bottom, .Height = 16, .TextAlign = ContentAlignment.MiddleCenter,
                                     .ForeColor = SystemColors.GrayText}
            Controls.Add(_flow)
            Controls.Add(_title)
            BorderStyle = BorderStyle.FixedSingle
            Items = New SubItemsCollection(Me)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
        Public Property AutoOverflowEnabled As Boolean
        Public ReadOnly Property BackgroundMouseOverStyle As New ElementStyle
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property TitleStyle As New ElementStyle
        Public ReadOnly Property TitleStyleMouseOver As New ElementStyle
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property Style As eDotNetBarStyle

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                _title.Text = value
            End Set
        End Property

        Friend Sub LayoutItems()
            If Items IsNot Nothing Then ItemLayout.Fill(_flow, Items)
        End Sub
    End Class

    ''' <summary>
    ''' A tool bar / status bar / dock window: its items in a row; a DockContainerItem's Control
    ''' fills the bar. With GrabHandleStyle Caption the bar's Text is shown as a caption on top.
    ''' </summary>
    Public Class Bar
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _flow As FlowLayoutPanel
        Private ReadOnly _caption As Label
        Private _grabHandleStyle As eGrabHandleStyle
        Private _initializing As Boolean

        Public Sub New()
            _flow = New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .Margin = Padding.Empty, .Padding = Padding.Empty}
            _caption = New Label With {.Dock = DockStyle.Top, .Height = 18, .Visible = False, .TextAlign = ContentAlignment.MiddleLeft,
                                       .BackColor = SystemColors.ActiveCaption, .ForeColor = SystemColors.ActiveCaptionText}
            Controls.Add(_flow)
            Controls.Add(_caption)
            Items = New SubItemsCollection(Me)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
        Public Property AlwaysDisplayDockTab As Boolean
        Public Property AntiAlias As Boolean
        Public Property AutoSyncBarCaption As Boolean
        Public Property CloseSingleTab As Boolean
        Public Property DockLine As Integer
        Public Property DockSide As eDockSide
        Public Property LayoutType As eLayoutType
        Public Property SaveLayoutChanges As Boolean = True
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle
        Public Property TabNavigation As Boolean

        Public Property GrabHandleStyle As eGrabHandleStyle
            Get
                Return _grabHandleStyle
            End Get
            Set(value As eGrabHandleStyle)
                _grabHandleStyle = value
                _caption.Visible = (value = eGrabHandleStyle.Caption)
            End Set
        End Property

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                _caption.Text = value
            End Set
        End Property

        Friend Sub LayoutItems()
            If Items Is Nothing OrElse _initializing Then Return
            SuspendLayout()
            Dim rowItems As New List(Of BaseItem)
            For Each it As BaseItem In Items
                Dim dock = TryCast(it, DockContainerItem)
                If dock Is Nothing Then
                    rowItems.Add(it)
                ElseIf dock.Control IsNot Nothing Then
                    dock.Control.Dock = DockStyle.Fill
                    dock.Control.Visible = dock.Visible
                    If dock.Control.Parent IsNot Me Then Controls.Add(dock.Control)
                    dock.Control.BringToFront()
                End If
            Next
            ItemLayout.Fill(_flow, rowItems)
            _flow.Visible = rowItems.Count > 0
            _caption.SendToBack()
            ResumeLayout(True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            LayoutItems()
        End Sub
    End Class
#End Region

End Namespace
