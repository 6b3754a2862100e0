' Stand-in for the DevComponents DotNetBar control library, which no registry serves: only the
' members that the project's designers and code use. Bar and ItemPanel show their items through a
' WinForms ToolStrip, so items are clickable and show their Text, Checked, Enabled and Visible.
Imports System.Collections.ObjectModel

Public Enum eButtonStyle
    [Default]
    ImageAndText
End Enum

Public Enum eStyle
    Office2007Blue
    Metro
End Enum

Public Enum eDotNetBarStyle
    StyleManagerControlled
    Metro
End Enum

Public Enum eCornerType
    [Default]
    Square
End Enum

Public Enum eOrientation
    Horizontal
    Vertical
End Enum

Public Enum eButtonColor
    Orange
    OrangeWithBackground
    Magenta
End Enum

Public Class ElementStyle
    Public Property [Class] As String = ""
    Public Property CornerType As eCornerType
End Class

''' <summary>Items of a Bar, an ItemPanel or an item's drop-down; a change redraws the owning bar.</summary>
Public Class SubItemsCollection
    Inherits Collection(Of BaseItem)

    Private ReadOnly ownerBar As Bar
    Private ReadOnly ownerItem As BaseItem

    Friend Sub New(bar As Bar, item As BaseItem)
        ownerBar = bar
        ownerItem = item
    End Sub

    Public Sub AddRange(newItems As BaseItem())
        For Each newItem In newItems
            Add(newItem)
        Next
    End Sub

    Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
        MyBase.InsertItem(index, item)
        Changed()
    End Sub

    Protected Overrides Sub RemoveItem(index As Integer)
        MyBase.RemoveItem(index)
        Changed()
    End Sub

    Private Sub Changed()
        Dim bar = If(ownerBar, ownerItem.ContainerBar)
        If bar IsNot Nothing Then bar.RebuildItems()
    End Sub
End Class

Public Class BaseItem
    Inherits Component

    Private _text As String = ""
    Private _enabled As Boolean = True
    Private _visible As Boolean = True
    Private _checked As Boolean
    Private _tooltip As String = ""
    Private _image As Image
    Friend View As ToolStripItem
    Friend ContainerBar As Bar

    Public Event Click As EventHandler

    Public Sub New()
        SubItems = New SubItemsCollection(Nothing, Me)
    End Sub

    Public Property Name As String = ""
    Public Property BeginGroup As Boolean
    Public Property ButtonStyle As eButtonStyle
    Public Property AutoExpandOnClick As Boolean
    Public Property FixedSize As Size
    Public ReadOnly Property SubItems As SubItemsCollection

    Public Property Text As String
        Get
            Return _text
        End Get
        Set(value As String)
            _text = value
            ShowState()
        End Set
    End Property

    Public Property Tooltip As String
        Get
            Return _tooltip
        End Get
        Set(value As String)
            _tooltip = value
            ShowState()
        End Set
    End Property

    Public Property Image As Image
        Get
            Return _image
        End Get
        Set(value As Image)
            _image = value
            ShowState()
        End Set
    End Property

    Public Property Enabled As Boolean
        Get
            Return _enabled
        End Get
        Set(value As Boolean)
            _enabled = value
            ShowState()
        End Set
    End Property

    Public Property Visible As Boolean
        Get
            Return _visible
        End Get
        Set(value As Boolean)
            _visible = value
            ShowState()
        End Set
    End Property

    Public Property Checked As Boolean
        Get
            Return _checked
        End Get
        Set(value As Boolean)
            _checked = value
            ShowState()
        End Set
    End Property

    ''' <summary>Raises Click, then the container's ItemClick with this item as sender.</summary>
    Public Overridable Sub PerformClick()
        If Not _enabled Then Return
        RaiseEvent Click(Me, EventArgs.Empty)
        If ContainerBar IsNot Nothing Then ContainerBar.OnItemClick(Me)
    End Sub

    Friend Function MakeView(bar As Bar, inDropDown As Boolean) As ToolStripItem
        ContainerBar = bar
        If inDropDown Then
            View = New ToolStripMenuItem()
        ElseIf SubItems.Count > 0 Then
            View = New ToolStripDropDownButton()
        Else
            View = New ToolStripButton()
        End If
        For Each child In SubItems
            DirectCast(View, ToolStripDropDownItem).DropDownItems.Add(child.MakeView(bar, True))
        Next
        If ButtonStyle = eButtonStyle.ImageAndText Then View.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        AddHandler View.Click, Sub() PerformClick()
        ShowState()
        Return View
    End Function

    Private Sub ShowState()
        If View Is Nothing Then Return
        View.Text = _text
        View.ToolTipText = _tooltip
        View.Image = _image
        View.Enabled = _enabled
        View.Visible = _visible
        If TypeOf View Is ToolStripButton Then DirectCast(View, ToolStripButton).Checked = _checked
        If TypeOf View Is ToolStripMenuItem Then DirectCast(View, ToolStripMenuItem).Checked = _checked
    End Sub
End Class

Public Class ButtonItem
    Inherits BaseItem
End Class

Public Class CheckBoxItem
    Inherits BaseItem

    ''' <summary>A click toggles the check box before Click is raised.</summary>
    Public Overrides Sub PerformClick()
        If Enabled Then Checked = Not Checked
        MyBase.PerformClick()
    End Sub
End Class

''' <summary>A strip of items; ItemClick reports the clicked item as sender.</summary>
Public Class Bar
    Inherits Control
    Implements ISupportInitialize

    Protected ReadOnly Strip As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden}

    Public Event ItemClick As EventHandler

    Public Sub New()
        Items = New SubItemsCollection(Me, Nothing)
        Controls.Add(Strip)
    End Sub

    Public ReadOnly Property Items As SubItemsCollection
    Public Property Stretch As Boolean
    Public Property Style As eDotNetBarStyle

    Friend Sub RebuildItems()
        Strip.Items.Clear()
        For Each item In Items
            If item.BeginGroup AndAlso Strip.Items.Count > 0 Then Strip.Items.Add(New ToolStripSeparator())
            Strip.Items.Add(item.MakeView(Me, False))
        Next
    End Sub

    Friend Sub OnItemClick(item As BaseItem)
        RaiseEvent ItemClick(item, EventArgs.Empty)
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class

Public Class ItemPanel
    Inherits Bar

    Public ReadOnly Property BackgroundStyle As New ElementStyle
    Public Property ContainerControlProcessDialogKey As Boolean
    Public Property ItemSpacing As Integer

    Public Property LayoutOrientation As eOrientation
        Get
            Return If(Strip.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow, eOrientation.Vertical, eOrientation.Horizontal)
        End Get
        Set(value As eOrientation)
            Strip.LayoutStyle = If(value = eOrientation.Vertical, ToolStripLayoutStyle.VerticalStackWithOverflow, ToolStripLayoutStyle.HorizontalStackWithOverflow)
        End Set
    End Property
End Class

Public Class StyleManager
    Inherits Component

    Public Sub New(container As IContainer)
        container.Add(Me)
    End Sub

    ''' <summary>
    ''' In this stub ManagerStyle and MetroColorParameters are only stored and change no control.
    ''' DotNetBar's StyleManager applies its style to the application's DotNetBar controls.
    ''' </summary>
    Public Property ManagerStyle As eStyle
    Public Property MetroColorParameters As Metro.ColorTables.MetroColorGeneratorParameters
End Class

Public Class ButtonX
    Inherits Button

    ''' <summary>
    ''' ColorTable and Style are only stored here, so the button keeps the standard WinForms look.
    ''' In DotNetBar they choose the colours ButtonX draws with.
    ''' </summary>
    Public Property ColorTable As eButtonColor
    Public Property Style As eDotNetBarStyle
End Class

Namespace Controls
    ''' <summary>A two-state switch that the user toggles by clicking.</summary>
    Public Class SwitchButton
        Inherits CheckBox

        Public Event ValueChanged As EventHandler

        Public Sub New()
            Appearance = Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
            Text = "OFF"
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle

        Public Property Value As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            Text = If(Checked, "ON", "OFF")
            RaiseEvent ValueChanged(Me, e)
        End Sub
    End Class
End Namespace

Namespace Metro.ColorTables
    Public Structure MetroColorGeneratorParameters
        Public Sub New(canvasColor As Color, baseColor As Color)
            Me.CanvasColor = canvasColor
            Me.BaseColor = baseColor
        End Sub

        Public Property CanvasColor As Color
        Public Property BaseColor As Color
    End Structure
End Namespace
