' Stand-in for DevComponents DotNetBar and DevComponents.Editors (a commercial WinForms UI library
' no registry serves): the enumerations, style objects, forms, panels and controls that the two
' programs' forms use. Every control is the matching Windows Forms control with the extra
' properties the designer files set; style and colour properties are kept but do not change the
' look. Items (ButtonItem ...) and the containers that show them are in DotNetBarItems.vb.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace DevComponents.DotNetBar

#Region "Enumerations (the members the forms name)"
    Public Enum eDotNetBarStyle
        OfficeXP
        Office2003
        VS2005
        Office2007
        Office2010
        StyleManagerControlled
    End Enum

    Public Enum eStyle
        Office2007Blue
    End Enum

    Public Enum eCornerType
        Inherit
        Square
        Rounded
        Rectangular
    End Enum

    Public Enum eColorSchemePart
        None
        BarBackground
        BarBackground2
        BarDockedBorder
        ItemText
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    Public Enum eBorderType
        None
        SingleLine
        RaisedInner
        Etched
    End Enum

    <Flags()>
    Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
    End Enum

    Public Enum eStyleTextAlignment
        Near
        Center
        Far
    End Enum

    Public Enum eButtonColor
        Orange
        OrangeWithBackground
        BlueWithBackground
        Office2007WithBackground
        Magenta
    End Enum

    Public Enum eButtonStyle
        [Default]
        ImageAndText
    End Enum

    Public Enum eImagePosition
        Left
        Right
        Top
        Bottom
    End Enum

    Public Enum eButtonImageListSelection
        NotSet
    End Enum

    Public Enum eItemAlignment
        Near
        Far
    End Enum

    Public Enum eOrientation
        Horizontal
        Vertical
    End Enum

    Public Enum eHorizontalItemsAlignment
        Left
        Right
    End Enum

    Public Enum eVerticalItemsAlignment
        Top
        Middle
    End Enum

    Public Enum eMenuVisibility
        VisibleAlways
        VisibleIfRecentlyUsed
    End Enum

    Public Enum eHotTrackingStyle
        [Default]
        Image
    End Enum

    Public Enum eShortcut
        None
        F1
        CtrlA
        CtrlC
        CtrlV
        CtrlX
        CtrlY
        CtrlZ
        Del
        Ins
    End Enum

    Public Enum eGrabHandleStyle
        None
        Caption
        ResizeHandle
    End Enum

    Public Enum eDockSide
        None
        Document
    End Enum

    Public Enum eLayoutType
        Toolbar
        DockContainer
    End Enum

    Public Enum eTabStripStyle
        Flat
        Office2007Dock
    End Enum

    Public Enum eTabLayoutType
        FitContainer
        FixedWithNavigationBox
    End Enum

    Public Enum eScrollBarSkin
        None
        Optimized
    End Enum
#End Region

#Region "Style objects (stored only)"
    ''' <summary>Style of an element (BackgroundStyle, TitleStyle, Border ...): values are kept only.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property CornerType As eCornerType = eCornerType.Inherit
        Public Property CornerDiameter As Integer
        Public Property BackColor As Color = Color.Empty
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment
        Public Property TextColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>A colour given directly or by a colour-scheme part.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ColorEx
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>Style of a PanelEx / PanelDockContainer / TabControlPanel / ExpandablePanel title: values are kept only.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ItemStyle
        Public Property Alignment As StringAlignment
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide = eBorderSide.Left Or eBorderSide.Right Or eBorderSide.Top Or eBorderSide.Bottom
        Public Property GradientAngle As Integer
    End Class
#End Region

#Region "Forms"
    ''' <summary>An Office 2007 styled form: a plain Windows Forms form.</summary>
    Public Class Office2007Form
        Inherits Form

        Private PendingResult As DialogResult
        Private PendingHide As Boolean
        Private Posted As Boolean
        Private WithEvents ResultTimer As New Timer With {.Interval = 1}

        ''' <summary>
        ''' As on Windows, a modal form ends with the result it holds only when the event being handled
        ''' is over (a dialog that the handler opens does not end it), so a handler may set a result and
        ''' take it back; Mono's own Form closes the moment a result is set.
        ''' </summary>
        Public Shadows Property DialogResult As DialogResult
            Get
                Return If(Posted, PendingResult, MyBase.DialogResult)
            End Get
            Set(value As DialogResult)
                PendingResult = value
                If Modal Then Post() Else MyBase.DialogResult = value
            End Set
        End Property

        ''' <summary>Shows the form modally with no result yet, as on Windows (Mono keeps the last result).</summary>
        Public Shadows Function ShowDialog() As DialogResult
            MyBase.DialogResult = DialogResult.None
            Return MyBase.ShowDialog()
        End Function

        ''' <summary>Hides the form; a modal one, when the event being handled is over, as it closes then.</summary>
        Public Shadows Sub Hide()
            If Not Modal Then MyBase.Hide() : Exit Sub
            PendingHide = True
            Post()
        End Sub

        Private Sub Post()
            If Posted Then Exit Sub
            Posted = True
            BeginInvoke(New MethodInvoker(AddressOf Apply))
        End Sub

        Private Sub ResultTimer_Tick(sender As Object, e As EventArgs) Handles ResultTimer.Tick
            Apply()
        End Sub

        ''' <summary>Applies the result and the hide once no handler of this form is running.</summary>
        Private Sub Apply()
            ' Still inside one of this form's handlers (a dialog it opened pumps the messages): wait.
            If New StackTrace().GetFrames().Any(Function(f) f.GetMethod().DeclaringType Is Me.GetType() OrElse f.GetMethod().DeclaringType?.DeclaringType Is Me.GetType()) Then
                ResultTimer.Start()
                Exit Sub
            End If
            ResultTimer.Stop()
            Posted = False
            If PendingResult <> DialogResult.None Then MyBase.DialogResult = PendingResult
            If PendingHide Then MyBase.Hide()
            PendingResult = DialogResult.None
            PendingHide = False
        End Sub
    End Class

    ''' <summary>The form that hosts a RibbonControl: a plain Windows Forms form.</summary>
    Public Class Office2007RibbonForm
        Inherits Form
    End Class
#End Region

#Region "Buttons and labels"
    Friend Module ImageHelp
        ''' <summary>The image drawn at the fixed size, or the image itself when no size is given.</summary>
        Friend Function Fit(img As Image, fixedSize As Size) As Image
            If img Is Nothing OrElse fixedSize.Width <= 0 OrElse fixedSize.Height <= 0 Then Return img
            If img.Size = fixedSize Then Return img
            Try
                Return New Bitmap(img, fixedSize)
            Catch
                Return img
            End Try
        End Function

        Friend Function ToContent(h As StringAlignment, v As StringAlignment) As ContentAlignment
            Dim row As Integer = If(v = StringAlignment.Near, 0, If(v = StringAlignment.Center, 1, 2))
            Dim col As Integer = If(h = StringAlignment.Near, 0, If(h = StringAlignment.Center, 1, 2))
            Dim all As ContentAlignment() = {ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight,
                                             ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight,
                                             ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight}
            Return all(row * 3 + col)
        End Function
    End Module

    ''' <summary>A push button. When it has SubItems, a click also drops them down under it.</summary>
    Public Class ButtonX
        Inherits Button

        Private _image As Image
        Private _imageFixedSize As Size = Size.Empty
        Private _popup As ItemPopup

        Public Sub New()
            SubItems = New SubItemsCollection(Me)
        End Sub

        ''' <summary>
        ''' ColorTable and Style are stored only, so the button keeps the plain Windows Forms look.
        ''' DotNetBar's ButtonX draws itself with the chosen colour table and style.
        ''' </summary>
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
        Public ReadOnly Property SubItems As SubItemsCollection

        Public Shadows Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                MyBase.Image = ImageHelp.Fit(value, _imageFixedSize)
            End Set
        End Property

        Public Property ImageFixedSize As Size
            Get
                Return _imageFixedSize
            End Get
            Set(value As Size)
                _imageFixedSize = value
                MyBase.Image = ImageHelp.Fit(_image, value)
            End Set
        End Property

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _popup IsNot Nothing Then _popup.Dispose() : _popup = Nothing
            MyBase.Dispose(disposing)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If SubItems.Count > 0 AndAlso IsHandleCreated AndAlso Visible Then
                If _popup Is Nothing Then _popup = New ItemPopup()
                _popup.Show(Me, SubItems)
            End If
        End Sub
    End Class

    ''' <summary>A label; TextAlignment / TextLineAlignment place the text.</summary>
    Public Class LabelX
        Inherits Label

        Private _textAlignment As StringAlignment = StringAlignment.Near
        Private _textLineAlignment As StringAlignment = StringAlignment.Center

        Public Sub New()
            MyBase.TextAlign = ContentAlignment.MiddleLeft
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        ''' <summary>
        ''' WordWrap is stored only and does not change how the Label underneath lays out its text.
        ''' In DotNetBar's LabelX it turns wrapping of long text on or off.
        ''' </summary>
        Public Property WordWrap As Boolean

        Public Property TextAlignment As StringAlignment
            Get
                Return _textAlignment
            End Get
            Set(value As StringAlignment)
                _textAlignment = value
                MyBase.TextAlign = ImageHelp.ToContent(_textAlignment, _textLineAlignment)
            End Set
        End Property

        Public Property TextLineAlignment As StringAlignment
            Get
                Return _textLineAlignment
            End Get
            Set(value As StringAlignment)
                _textLineAlignment = value
                MyBase.TextAlign = ImageHelp.ToContent(_textAlignment, _textLineAlignment)
            End Set
        End Property
    End Class
#End Region

#Region "Panels"
    ''' <summary>A panel that also paints its Text in the middle (visible where no child covers it).</summary>
    Public Class PanelEx
        Inherits Panel

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property CanvasColor As Color = SystemColors.Control
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New ItemStyle

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' The text is always centred both ways and word-wrapped. Style's alignment and colours
            ' are never read here, while DotNetBar's PanelEx places and colours its text from its
            ' Style.
            If Not String.IsNullOrEmpty(Text) Then
                TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
            End If
        End Sub
    End Class

    ''' <summary>A panel with a clickable title bar (TitleText) that collapses it to the title or expands it again.</summary>
    Public Class ExpandablePanel
        Inherits Panel

        Private ReadOnly _title As Label
        Private _expanded As Boolean = True
        Private _expandedBounds As Rectangle = Rectangle.Empty
        Private _expandedHeight As Integer

        Public Event ExpandedChanged As EventHandler

        Public Sub New()
            _title = New Label With {.Dock = DockStyle.Top, .Height = 26, .TextAlign = ContentAlignment.MiddleCenter,
                                     .BackColor = SystemColors.ActiveCaption, .ForeColor = SystemColors.ActiveCaptionText,
                                     .Cursor = Cursors.Hand}
            AddHandler _title.Click, Sub(s, e) Expanded = Not Expanded
            Controls.Add(_title)
        End Sub

        Public Property CanvasColor As Color = SystemColors.Control
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New ItemStyle
        Public ReadOnly Property TitleStyle As New ItemStyle

        Public Property TitleText As String
            Get
                Return _title.Text
            End Get
            Set(value As String)
                _title.Text = value
            End Set
        End Property

        ''' <summary>The bounds the panel takes when expanded.</summary>
        Public Property ExpandedBounds As Rectangle
            Get
                Return _expandedBounds
            End Get
            Set(value As Rectangle)
                _expandedBounds = value
                If value.Height > 0 Then _expandedHeight = value.Height
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                If value = _expanded Then Return
                _expanded = value
                If value Then
                    If _expandedHeight > _title.Height Then Height = _expandedHeight
                Else
                    _expandedHeight = Height
                    Height = _title.Height
                End If
                RaiseEvent ExpandedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ' The title keeps the last place so that it docks to the top before any other child.
            If e.Control IsNot _title Then _title.SendToBack()
        End Sub
    End Class

    ''' <summary>The page of a RibbonControl shown while its RibbonTabItem is selected.</summary>
    Public Class RibbonPanel
        Inherits Panel
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New ElementStyle
        Public ReadOnly Property StyleMouseDown As New ElementStyle
        Public ReadOnly Property StyleMouseOver As New ElementStyle
    End Class

    ''' <summary>The panel a DockContainerItem shows inside its Bar.</summary>
    Public Class PanelDockContainer
        Inherits Panel
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New ItemStyle
    End Class

    ''' <summary>An edge of the form where bars dock: a panel.</summary>
    Public Class DockSite
        Inherits Panel
        Public Property DocumentDockContainer As DocumentDockContainer
    End Class

    ''' <summary>Layout record of the bars docked in a DockSite (kept only).</summary>
    Public Class DocumentBaseContainer
    End Class

    Public Class DocumentBarContainer
        Inherits DocumentBaseContainer
        Public Sub New(bar As Bar, width As Integer, height As Integer)
            Me.Bar = bar
            Me.Width = width
            Me.Height = height
        End Sub
        Public ReadOnly Property Bar As Bar
        Public ReadOnly Property Width As Integer
        Public ReadOnly Property Height As Integer
    End Class

    Public Class DocumentDockContainer
        Inherits DocumentBaseContainer
        Public Sub New()
            Me.New(New DocumentBaseContainer() {}, eOrientation.Horizontal)
        End Sub
        Public Sub New(documents As DocumentBaseContainer(), orientation As eOrientation)
            Me.Documents = New List(Of DocumentBaseContainer)(documents)
            Me.Orientation = orientation
        End Sub
        Public ReadOnly Property Documents As List(Of DocumentBaseContainer)
        Public ReadOnly Property Orientation As eOrientation
    End Class
#End Region

#Region "Components"
    ''' <summary>Keeps the form's dock sites and shortcut list; docking itself is done by the controls' Dock.</summary>
    Public Class DotNetBarManager
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' The list is stored only, and no key press is routed anywhere by this component.
        ''' DotNetBar's manager dispatches the listed shortcuts itself.
        ''' </summary>
        Public ReadOnly Property AutoDispatchShortcuts As New List(Of eShortcut)
        Public Property EnableFullSizeDock As Boolean = True
        Public Property ParentForm As Form
        Public Property Style As eDotNetBarStyle
        Public Property TopDockSite As DockSite
        Public Property BottomDockSite As DockSite
        Public Property LeftDockSite As DockSite
        Public Property RightDockSite As DockSite
        Public Property ToolbarTopDockSite As DockSite
        Public Property ToolbarBottomDockSite As DockSite
        Public Property ToolbarLeftDockSite As DockSite
        Public Property ToolbarRightDockSite As DockSite
    End Class

    ''' <summary>Application-wide style choice (kept only).</summary>
    Public Class StyleManager
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ManagerStyle As eStyle
        Public Property ManagerColorTint As Color = Color.Empty
    End Class
#End Region

#Region "Tab control"
    ''' <summary>A tab strip over pages: one button per visible TabItem; a click shows that item's AttachedControl.</summary>
    Public Class TabControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _strip As FlowLayoutPanel
        Private _selectedIndex As Integer = -1
        Private _initializing As Boolean

        Public Event SelectedTabChanged As EventHandler

        Public Sub New()
            _strip = New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink,
                                               .WrapContents = False, .Margin = Padding.Empty}
            Controls.Add(_strip)
            Tabs = New TabsCollection(Me)
        End Sub

        Public ReadOnly Property Tabs As TabsCollection
        ''' <summary>
        ''' CanReorderTabs, Style and TabLayoutType are stored only. The strip is always a single
        ''' unwrapped row of plain buttons that the user cannot drag. In DotNetBar's TabControl
        ''' these choose the tab look and layout and allow tabs to be dragged to a new place.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        Public Property SelectedTabFont As Font
        Public Property Style As eTabStripStyle
        Public Property TabLayoutType As eTabLayoutType

        Public Property SelectedTabIndex As Integer
            Get
                Return _selectedIndex
            End Get
            Set(value As Integer)
                Dim changed As Boolean = value <> _selectedIndex
                _selectedIndex = value
                UpdateTabs()
                If changed Then RaiseEvent SelectedTabChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property SelectedTab As TabItem
            Get
                If _selectedIndex >= 0 AndAlso _selectedIndex < Tabs.Count Then Return Tabs(_selectedIndex)
                Return Nothing
            End Get
            Set(value As TabItem)
                SelectedTabIndex = Tabs.IndexOf(value)
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot _strip Then _strip.SendToBack()
            UpdateTabs()
        End Sub

        ''' <summary>Rebuilds the tab buttons and shows only the selected page.</summary>
        Friend Sub UpdateTabs()
            If _initializing OrElse Tabs Is Nothing Then Return
            _strip.SuspendLayout()
            _strip.Controls.Clear()
            For i As Integer = 0 To Tabs.Count - 1
                Dim t As TabItem = Tabs(i)
                Dim b As Button = t.TabButton
                b.Text = t.Text
                b.Visible = t.Visible
                b.Font = If(i = _selectedIndex AndAlso SelectedTabFont IsNot Nothing, SelectedTabFont, Font)
                _strip.Controls.Add(b)
                If t.AttachedControl IsNot Nothing Then
                    t.AttachedControl.Visible = (i = _selectedIndex)
                    If i = _selectedIndex Then t.AttachedControl.BringToFront()
                End If
            Next
            _strip.ResumeLayout()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            UpdateTabs()
        End Sub
    End Class

    Public Class TabsCollection
        Inherits System.Collections.ObjectModel.Collection(Of TabItem)
        Private ReadOnly _owner As TabControl
        Friend Sub New(owner As TabControl)
            _owner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As TabItem)
            MyBase.InsertItem(index, item)
            item.Owner = _owner
            _owner.UpdateTabs()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _owner.UpdateTabs()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _owner.UpdateTabs()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As TabItem)
            MyBase.SetItem(index, item)
            item.Owner = _owner
            _owner.UpdateTabs()
        End Sub
    End Class

    ''' <summary>One tab of a TabControl.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class TabItem
        Inherits Component

        Private _text As String = ""
        Private _visible As Boolean = True
        Private _attached As Control
        Friend Owner As TabControl
        Private _button As Button

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Name As String

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Owner?.UpdateTabs()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Owner?.UpdateTabs()
            End Set
        End Property

        Public Property AttachedControl As Control
            Get
                Return _attached
            End Get
            Set(value As Control)
                _attached = value
                Owner?.UpdateTabs()
            End Set
        End Property

        ''' <summary>The button that stands for this tab in the strip; a click selects the tab.</summary>
        Public ReadOnly Property TabButton As Button
            Get
                If _button Is Nothing Then
                    _button = New Button With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Margin = New Padding(0, 0, 1, 0)}
                    AddHandler _button.Click, Sub(s, e) If Owner IsNot Nothing Then Owner.SelectedTab = Me
                End If
                Return _button
            End Get
        End Property
    End Class

    ''' <summary>The page of a TabControl.</summary>
    Public Class TabControlPanel
        Inherits Panel
        Public ReadOnly Property Style As New ItemStyle
        Public Property TabItem As TabItem
    End Class
#End Region

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>A panel with a title line (its Text) across the top; children sit below it.</summary>
    Public Class GroupPanel
        Inherits Panel

        Private Const TitleHeight As Integer = 18

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
            Padding = New Padding(0, TitleHeight, 0, 0)
        End Sub

        Public Property CanvasColor As Color = SystemColors.Control
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New ElementStyle
        Public ReadOnly Property StyleMouseDown As New ElementStyle
        Public ReadOnly Property StyleMouseOver As New ElementStyle

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As New Rectangle(0, 0, Width - 1, TitleHeight)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, TitleHeight \ 2, Width - 1, Height - TitleHeight \ 2 - 1)
            TextRenderer.DrawText(e.Graphics, Text, Font, r, ForeColor, BackColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class


    ''' <summary>A text box (WatermarkText is kept only).</summary>
    Public Class TextBoxX
        Inherits TextBox
        Public ReadOnly Property Border As New ElementStyle
        Public Property ScrollbarSkin As eScrollBarSkin
        Public Property WatermarkText As String = ""
    End Class

    Public Class ComboBoxEx
        Inherits ComboBox
    End Class

    ''' <summary>A DataGridView (which already implements ISupportInitialize).</summary>
    Public Class DataGridViewX
        Inherits DataGridView

        ' Mono's DataGridView keeps its columns when columns are added to or removed from the DataTable
        ' it shows (the .NET one follows them) and then fails to paint: bind the table again instead.
        Private _table As DataTable

        Protected Overrides Sub OnDataSourceChanged(e As EventArgs)
            If _table IsNot Nothing Then RemoveHandler _table.Columns.CollectionChanged, AddressOf TableColumnsChanged
            _table = TryCast(DataSource, DataTable)
            If _table IsNot Nothing Then AddHandler _table.Columns.CollectionChanged, AddressOf TableColumnsChanged
            MyBase.OnDataSourceChanged(e)
        End Sub

        Private Sub TableColumnsChanged(sender As Object, e As System.ComponentModel.CollectionChangeEventArgs)
            Dim table = _table
            DataSource = Nothing
            DataSource = table
        End Sub

        ' Mono's DataGridView never raises CellContentDoubleClick; .NET's raises it when a cell's content is
        ' double-clicked. Mono does raise CellMouseDoubleClick for the cell under the pointer.
        Protected Overrides Sub OnCellMouseDoubleClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseDoubleClick(e)
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso Type.GetType("Mono.Runtime") IsNot Nothing Then
                OnCellContentDoubleClick(New DataGridViewCellEventArgs(e.ColumnIndex, e.RowIndex))
            End If
        End Sub

        ' Mono's Rows.RemoveAt on a bound grid drops a grid row but leaves the record in the data
        ' source, so the grid then shows the wrong records (the .NET one deletes the record).
        Protected Overrides Function CreateRowsInstance() As DataGridViewRowCollection
            Return New BoundRows(Me)
        End Function

        Private Class BoundRows
            Inherits DataGridViewRowCollection

            Public Sub New(grid As DataGridView)
                MyBase.New(grid)
            End Sub

            Public Overrides Sub RemoveAt(index As Integer)
                Dim manager = TryCast(If(DataGridView.DataSource Is Nothing, Nothing,
                    DataGridView.BindingContext(DataGridView.DataSource, DataGridView.DataMember)), CurrencyManager)
                If manager Is Nothing OrElse index >= manager.Count Then
                    MyBase.RemoveAt(index)
                Else
                    manager.RemoveAt(index)
                End If
            End Sub
        End Class
    End Class

    Public Class CheckBoxX
        Inherits CheckBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
    End Class

End Namespace

Namespace DevComponents.Editors

    ''' <summary>An entry of a ComboBoxItem's list; shows its Text.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class ComboItem
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(text As String)
            Me.Text = text
        End Sub

        Public Property Text As String = ""

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

End Namespace

Namespace DevComponents.Editors.DateTimeAdv

    ''' <summary>
    ''' A month calendar (a Windows Forms MonthCalendar inside). SelectedDate is Date.MinValue
    ''' (Nothing) until the user picks a day or code sets it.
    ''' </summary>
    Public Class MonthCalendarAdv
        Inherits Control

        Private ReadOnly _calendar As MonthCalendar
        Private _selectedDate As Date = Date.MinValue
        Private _settingDate As Boolean
        Private _displayMonth As Date

        Public Event DateChanged As EventHandler

        Public Sub New()
            _calendar = New MonthCalendar With {.Dock = DockStyle.Fill, .MaxSelectionCount = 1}
            AddHandler _calendar.DateChanged, AddressOf Calendar_DateChanged
            Controls.Add(_calendar)
            Size = New Size(180, 170)
        End Sub

        Private Sub Calendar_DateChanged(sender As Object, e As DateRangeEventArgs)
            If _settingDate Then Return
            _selectedDate = e.Start.Date
            RaiseEvent DateChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The calendar inside.</summary>
        Public ReadOnly Property Calendar As MonthCalendar
            Get
                Return _calendar
            End Get
        End Property

        Public Property SelectedDate As Date
            Get
                Return _selectedDate
            End Get
            Set(value As Date)
                _selectedDate = value
                If value >= _calendar.MinDate AndAlso value <= _calendar.MaxDate Then
                    _settingDate = True
                    Try
                        _calendar.SetDate(value)
                    Finally
                        _settingDate = False
                    End Try
                End If
                RaiseEvent DateChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property DisplayMonth As Date
            Get
                Return _displayMonth
            End Get
            Set(value As Date)
                ' The value is kept but the inner MonthCalendar is not moved to that month. In
                ' DotNetBar's MonthCalendarAdv, setting DisplayMonth changes the month shown.
                _displayMonth = value
            End Set
        End Property

        Public Property MarkedDates As Date()
            Get
                Return _calendar.BoldedDates
            End Get
            Set(value As Date())
                _calendar.BoldedDates = value
            End Set
        End Property

        Public Property AnnuallyMarkedDates As Date()
            Get
                Return _calendar.AnnuallyBoldedDates
            End Get
            Set(value As Date())
                _calendar.AnnuallyBoldedDates = value
            End Set
        End Property

        Public Property MonthlyMarkedDates As Date()
            Get
                Return _calendar.MonthlyBoldedDates
            End Get
            Set(value As Date())
                _calendar.MonthlyBoldedDates = value
            End Set
        End Property

        ''' <summary>
        ''' WeeklyMarkedDays and DaySize are stored only. No weekday is drawn in bold and the day
        ''' cells keep the MonthCalendar's own size, unlike DotNetBar's MonthCalendarAdv, where both
        ''' change what is drawn.
        ''' </summary>
        Public Property WeeklyMarkedDays As DayOfWeek() = New DayOfWeek() {}
        Public Property DaySize As Size
        Public Property ContainerControlProcessDialogKey As Boolean
        Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public ReadOnly Property CommandsBackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public ReadOnly Property NavigationBackgroundStyle As New DevComponents.DotNetBar.ElementStyle
    End Class

End Namespace
