' Stand-in for the DevComponents DotNetBar control library, which no package registry serves.
' It holds only the types and members that DortaBex's forms use. Each control is the matching
' Windows Forms control, so it draws and works; style, colour and symbol properties are kept and
' otherwise ignored.
Imports System.Collections.ObjectModel

Namespace DevComponents.DotNetBar

    Public Enum eCornerType
        Square
        Rounded
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
        [Single]
    End Enum

    Public Enum eStyleTextAlignment
        Near
        Center
        Far
    End Enum

    Public Enum eColorSchemePart
        None
        ItemText
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    Public Enum eDotNetBarStyle
        OfficeXP
        Office2000
        Office2003
        VS2005
        Office2007
        Windows7
        StyleManagerControlled
        OfficeMobile2014
    End Enum

    Public Enum eButtonColor
        BlueOrb
        BlueWithBackground
        Flat
        Office2007WithBackground
        Orange
        OrangeWithBackground
    End Enum

    Public Enum eCheckBoxStyle
        CheckBox
        RadioButton
    End Enum

    Public Enum eCheckBoxPosition
        Left
        Right
    End Enum

    Public Enum eTitleImagePosition
        Left
        Top
    End Enum

    Public Enum eDesignMarkerOrientation
        Horizontal
        Vertical
    End Enum

    Public Enum eShortcut
        None
        F2
    End Enum

    ''' <summary>Visual style settings: kept, not drawn.</summary>
    Public Class ElementStyle
        Public Property [Class] As String
        Public Property CornerType As eCornerType
        Public Property CornerDiameter As Integer
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopWidth As Integer
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment
        Public Property TextColorSchemePart As eColorSchemePart
    End Class

    Public Class ElementPadding
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Class

    ''' <summary>A menu or tile entry. It is not a control: the control that holds it draws it.</summary>
    Public Class BaseItem
        Inherits System.ComponentModel.Component

        Public Property Name As String
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property Symbol As String
        Public Property SymbolColor As Color
        Public ReadOnly Property SubItems As New ItemCollection()

        Public Event Click As EventHandler

        Public Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ItemCollection
        Inherits Collection(Of BaseItem)

        Public Sub AddRange(items As BaseItem())
            For Each elemento In items
                Add(elemento)
            Next
        End Sub
    End Class

    Public Class ItemContainer
        Inherits BaseItem
        Public Property BackgroundStyle As New ElementStyle()
        Public Property TitleStyle As New ElementStyle()
        Public Property TitleMouseOverStyle As New ElementStyle()
        Public Property TitleText As String
        Public Property MultiLine As Boolean
    End Class

    Public Class Separator
        Inherits BaseItem
        Public Property FixedSize As Size
        Public Property Padding As New ElementPadding()
        Public Property SeparatorOrientation As eDesignMarkerOrientation
    End Class

    Public Class ComboBoxItem
        Inherits BaseItem
        Public Property DropDownHeight As Integer
        Public Property ItemHeight As Integer
    End Class

    Public Class ButtonX
        Inherits Button
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
        Public Property Symbol As String
        Public Property SymbolColor As Color
    End Class

    Public Class LabelX
        Inherits Label
        Public Property BackgroundStyle As New ElementStyle()
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class TextBoxX
        Inherits TextBox
        Public Property Border As New DevComponents.DotNetBar.ElementStyle()
    End Class

    Public Class DataGridViewX
        Inherits DataGridView

        ''' <summary>
        ''' A grid that loses a column shows from its first column again, as when a new source replaces
        ''' its columns. Mono's grid keeps the first column it was scrolled to in a private field that no
        ''' public member resets, and paints and binds from it even when fewer columns are left.
        ''' </summary>
        Protected Overrides Sub OnColumnRemoved(e As DataGridViewColumnEventArgs)
            GetType(DataGridView).GetField("first_col_index", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.SetValue(Me, 0)
            HorizontalScrollingOffset = 0
            For Each barra In Controls.OfType(Of HScrollBar)()
                barra.Value = 0
            Next
            MyBase.OnColumnRemoved(e)
        End Sub
    End Class

    Public Class ComboBoxEx
        Inherits ComboBox
        Public Property Style As DevComponents.DotNetBar.eDotNetBarStyle
        ''' <summary>Kept only: the items are drawn as a plain combo draws them.</summary>
        Public Shadows Property DrawMode As DrawMode
    End Class

    ''' <summary>A check box; with the RadioButton style, checking it unchecks its siblings of that style.</summary>
    Public Class CheckBoxX
        Inherits CheckBox
        Public Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle()
        Public Property CheckBoxStyle As DevComponents.DotNetBar.eCheckBoxStyle
        Public Property CheckBoxPosition As DevComponents.DotNetBar.eCheckBoxPosition
        Public Property CheckValue As Object
        Public Property Style As DevComponents.DotNetBar.eDotNetBarStyle

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton AndAlso Parent IsNot Nothing Then
                For Each other In Parent.Controls.OfType(Of CheckBoxX)()
                    If other IsNot Me AndAlso other.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton Then other.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub

        ''' <summary>With the RadioButton style, a click on the checked one leaves it checked.</summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            AutoCheck = Not (Checked AndAlso CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton)
            MyBase.OnClick(e)
        End Sub
    End Class

    ''' <summary>A panel that shows its title.</summary>
    Public Class GroupPanel
        Inherits GroupBox
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As DevComponents.DotNetBar.eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public Property Style As New DevComponents.DotNetBar.ElementStyle()
        Public Property StyleMouseDown As New DevComponents.DotNetBar.ElementStyle()
        Public Property StyleMouseOver As New DevComponents.DotNetBar.ElementStyle()
        Public Property TitleImagePosition As DevComponents.DotNetBar.eTitleImagePosition
    End Class

    Public Class SideNavPanel
        Inherits Panel
    End Class

    Public Class SideNavItem
        Inherits DevComponents.DotNetBar.BaseItem
        ''' <summary>
        ''' A plain value here. Setting it from code after the menu is built neither marks the entry
        ''' nor shows its panel, unlike DotNetBar, where checking a SideNavItem selects it. From
        ''' code, Elegir is what switches the panel.
        ''' </summary>
        Public Property Checked As Boolean
        Public Property IsSystemMenu As Boolean
        Public Property Panel As SideNavPanel
    End Class

    ''' <summary>
    ''' Side menu: a column of entries, one per SideNavItem. Choosing an entry with a panel shows that
    ''' panel; an entry without one raises the item's Click.
    ''' </summary>
    Public Class SideNav
        Inherits Panel
        Public ReadOnly Property Items As New DevComponents.DotNetBar.ItemCollection()
        ''' <summary>
        ''' Kept only: no close or maximize buttons appear, whereas DotNetBar's SideNav shows them
        ''' when these are True.
        ''' </summary>
        Public Property EnableClose As Boolean
        Public Property EnableMaximize As Boolean
        Private ReadOnly entradas As New FlowLayoutPanel With {.Dock = DockStyle.Left, .Width = 140, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}

        Public Sub New()
            Controls.Add(entradas)
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ' Docked first, so the panels fill what the column leaves.
            entradas.SendToBack()
        End Sub

        ''' <summary>
        ''' Entries are built once, when the control is created, so items added to Items afterwards
        ''' get no entry. DotNetBar's side menu shows items added at any time.
        ''' </summary>
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            For Each item In Items.OfType(Of SideNavItem)()
                Dim entrada As New Button With {.Text = item.Text, .Width = 130, .Height = 36, .Tag = item}
                AddHandler entrada.Click, Sub() Elegir(item)
                entradas.Controls.Add(entrada)
                If item.Checked Then Elegir(item)
            Next
        End Sub

        Public Sub Elegir(item As SideNavItem)
            If item.Panel Is Nothing Then
                item.RaiseClick()
                Return
            End If
            For Each otro In Items.OfType(Of SideNavItem)()
                otro.Checked = otro Is item
                If otro.Panel IsNot Nothing Then otro.Panel.Visible = otro Is item
            Next
            item.Panel.BringToFront()
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Metro

    Public Enum eMetroTileColor
        [Default]
    End Enum

    Public Class MetroTileItem
        Inherits DevComponents.DotNetBar.BaseItem
        Public Property SymbolSize As Single
        Public Property TileColor As eMetroTileColor
        Public Property TileStyle As New DevComponents.DotNetBar.ElementStyle()
    End Class

    ''' <summary>Shows each ItemContainer's title and its visible MetroTileItems as tiles that click.</summary>
    Public Class MetroTilePanel
        Inherits FlowLayoutPanel
        Public ReadOnly Property Items As New DevComponents.DotNetBar.ItemCollection()
        Public Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle()
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property DragDropSupport As Boolean
        Public Property ReserveLeftSpace As Boolean
        Public Property Style As DevComponents.DotNetBar.eDotNetBarStyle

        ''' <summary>
        ''' Tiles are built once, at creation, from each item's Visible flag at that moment.
        ''' Changing Visible or Items afterwards changes nothing on screen, unlike DotNetBar, which
        ''' hides or shows the tile.
        ''' </summary>
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            For Each grupo In Items.OfType(Of DevComponents.DotNetBar.ItemContainer)()
                Dim titulo As New Label With {.Text = grupo.TitleText, .AutoSize = True, .Font = New Font(Font.FontFamily, 14)}
                Controls.Add(titulo)
                SetFlowBreak(titulo, True)
                For Each tile In grupo.SubItems.OfType(Of MetroTileItem)().Where(Function(t) t.Visible)
                    Dim boton As New Button With {.Text = tile.Text, .Size = New Size(160, 90), .Tag = tile}
                    AddHandler boton.Click, Sub() tile.RaiseClick()
                    Controls.Add(boton)
                Next
            Next
        End Sub
    End Class

End Namespace

Namespace DevComponents.Editors

    Public Class ComboItem
        Public Property Text As String = ""

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Public Class InputButtonSettings
        Public Property Shortcut As DevComponents.DotNetBar.eShortcut
    End Class

    ''' <summary>An up-down box that holds a whole number not below MinValue.</summary>
    Public Class IntegerInput
        Inherits NumericUpDown
        Public Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle()
        Public Property ButtonFreeText As New InputButtonSettings()
        ''' <summary>
        ''' Kept only: the up-down buttons of NumericUpDown always show, while in DotNetBar setting
        ''' this to False hides them.
        ''' </summary>
        Public Property ShowUpDown As Boolean = True

        Public Sub New()
            Maximum = Integer.MaxValue
            Minimum = Integer.MinValue
        End Sub

        Public Property MinValue As Integer
            Get
                Return CInt(Minimum)
            End Get
            Set(value As Integer)
                Minimum = value
            End Set
        End Property

        Public Shadows Property Value As Integer
            Get
                Return CInt(MyBase.Value)
            End Get
            Set(value As Integer)
                MyBase.Value = Math.Max(value, MinValue)
            End Set
        End Property
    End Class

End Namespace
