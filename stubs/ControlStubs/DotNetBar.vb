' Stand-in for the DevComponents DotNetBar control library, which is not on this machine.
' It holds only the members that the forms use, on ordinary Windows Forms controls; the
' style-only members are plain properties that change nothing on the screen.

Namespace DevComponents.DotNetBar

    Public Enum eCornerType
        Square
    End Enum

    Public Enum eDotNetBarStyle
        Office2007
        StyleManagerControlled
    End Enum

    Public Enum eColorSchemePart
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
        BarBackground
        BarBackground2
        BarDockedBorder
        BarText
    End Enum

    Public Enum eBorderType
        SingleLine
    End Enum

    Public Enum eHotTrackingStyle
        Image
    End Enum

    Public Enum eShortcut
        F2
    End Enum

    Public Enum eStyle
        Office2010Blue
    End Enum

    Public Class ColorEx
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ' The style settings of BackgroundStyle, Border and PanelEx.Style.
    Public Class ElementStyle
        Public Property [Class] As String
        Public Property CornerType As eCornerType
        Public Property MarginTop As Integer
        Public Property Alignment As StringAlignment
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property Border As eBorderType
        Public Property GradientAngle As Integer
    End Class

    Public Class RibbonForm
        Inherits Form
    End Class

    Public Class OfficeForm
        Inherits Form
        Public Property EnableGlass As Boolean
    End Class

    Public Class BaseItem
        Public Property Name As String
        Public Property Text As String
    End Class

    Public Class ApplicationButton
        Inherits BaseItem
        Public Property AutoExpandOnClick As Boolean
        Public Property CanCustomize As Boolean
        Public Property HotTrackingStyle As eHotTrackingStyle
        Public Property Image As Image
        Public Property ImageFixedSize As Size
        Public Property ImagePaddingHorizontal As Integer
        Public Property ImagePaddingVertical As Integer
        Public Property ShowSubItems As Boolean
    End Class

    Public Class LabelX
        Inherits Label
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Symbol As String
        Public Property SymbolSize As Single
    End Class

    Public Class ButtonX
        Inherits Button
        Public Property Style As eDotNetBarStyle
        Public Property Symbol As String
        Public Property SymbolSize As Single
    End Class

    Public Class PanelEx
        Inherits Panel
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public ReadOnly Property Style As New ElementStyle
    End Class

    Public Class RibbonSystemText
        Public Property MaximizeRibbonText As String
        Public Property MinimizeRibbonText As String
        Public Property QatAddItemText As String
        Public Property QatCustomizeMenuLabel As String
        Public Property QatCustomizeText As String
        Public Property QatDialogAddButton As String
        Public Property QatDialogCancelButton As String
        Public Property QatDialogCaption As String
        Public Property QatDialogCategoriesLabel As String
        Public Property QatDialogOkButton As String
        Public Property QatDialogPlacementCheckbox As String
        Public Property QatDialogRemoveButton As String
        Public Property QatPlaceAboveRibbonText As String
        Public Property QatPlaceBelowRibbonText As String
        Public Property QatRemoveItemText As String
    End Class

    Public Class RibbonControl
        Inherits Panel
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property CaptionFont As Font
        Public Property CaptionHeight As Integer
        Public Property CaptionVisible As Boolean
        Public ReadOnly Property Items As New List(Of BaseItem)
        Public Property KeyTipsFont As Font
        Public Property Style As eDotNetBarStyle
        Public ReadOnly Property SystemText As New RibbonSystemText
        Public Property TabGroupHeight As Integer
    End Class

    Public Class SuperTabItem
        Inherits BaseItem
        Public Property AttachedControl As Control
        Public Property GlobalItem As Boolean
    End Class

    Public Class SuperTabControlBox
        Inherits BaseItem
        Public ReadOnly Property CloseBox As New BaseItem
        Public ReadOnly Property MenuBox As New BaseItem
        Public ReadOnly Property SubItems As New List(Of BaseItem)
    End Class

    ' A tab control whose pages are the AttachedControl of each item of Tabs, in that order.
    Public Class SuperTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private tabToSelect As Integer

        Public ReadOnly Property ControlBox As New SuperTabControlBox
        Public ReadOnly Property Tabs As New List(Of BaseItem)
        Public Property ReorderTabsEnabled As Boolean
        Public Property SelectedTabFont As Font
        Public Property TabFont As Font

        Public Property SelectedTabIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                tabToSelect = value
                If Tabs.Count > 0 Then SelectedIndex = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ' The designer adds the panels in the reverse order of Tabs: lay them out in Tabs order.
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            TabPages.Clear()
            For Each item As SuperTabItem In Tabs
                item.AttachedControl.Text = item.Text
                TabPages.Add(CType(item.AttachedControl, TabPage))
            Next
            SelectedIndex = tabToSelect
        End Sub
    End Class

    Public Class SuperTabControlPanel
        Inherits TabPage
        Public Property TabItem As SuperTabItem
    End Class

    Public Class StyleManager
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ManagerColorTint As Color
        Public Property ManagerStyle As eStyle
        Public Property MetroColorParameters As Metro.ColorTables.MetroColorGeneratorParameters
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Metro.ColorTables

    Public Class MetroColorGeneratorParameters
        ''' <summary>
        ''' Both colours are dropped here, so MetroColorParameters carries nothing. DotNetBar's
        ''' class keeps them as its CanvasColor and BaseColor.
        ''' </summary>
        Public Sub New(canvasColor As Color, baseColor As Color)
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class TextBoxX
        Inherits TextBox
        Public ReadOnly Property Border As New ElementStyle
        Public Property PreventEnterBeep As Boolean
    End Class

    Public Class CheckBoxX
        Inherits CheckBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property
    End Class

    ' Draws its own items, since the form sets DrawMode OwnerDrawFixed and draws none itself.
    Public Class ComboBoxEx
        Inherits ComboBox
        Public Property Style As eDotNetBarStyle

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.Left Or TextFormatFlags.SingleLine)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

End Namespace

Namespace DevComponents.Editors

    Public Class InputButtonSettings
        Public Property Enabled As Boolean
        Public Property Shortcut As DevComponents.DotNetBar.eShortcut
    End Class

    ' A whole number within MinValue..MaxValue, edited through Value.
    Public Class IntegerInput
        Inherits NumericUpDown

        Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public ReadOnly Property ButtonCustom2 As New InputButtonSettings
        Public ReadOnly Property ButtonFreeText As New InputButtonSettings
        Public Property ShowUpDown As Boolean

        Public Property MinValue As Integer
            Get
                Return CInt(Minimum)
            End Get
            Set(value As Integer)
                Minimum = value
            End Set
        End Property

        Public Property MaxValue As Integer
            Get
                Return CInt(Maximum)
            End Get
            Set(value As Integer)
                Maximum = value
            End Set
        End Property

        Public Shadows Property Value As Integer
            Get
                Return CInt(MyBase.Value)
            End Get
            Set(value As Integer)
                MyBase.Value = Math.Min(Math.Max(value, MinValue), MaxValue)
            End Set
        End Property
    End Class

End Namespace
