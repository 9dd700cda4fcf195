' Stand-in for the third-party C1Command docking-tab controls (not available): a plain
' TabControl and TabPage that accept the extra look-and-feel settings of the designer code.
Option Strict Off
Option Explicit On

Namespace C1.Win.C1Command

    Public Enum TabSizeModeEnum
        [Default] = 0
        Fit = 1
        Fixed = 2
        FillToEnd = 3
        Normal = 4
        Compact = 5
        Wide = 6
    End Enum

    Public Enum TabStyleEnum
        [Default] = 0
        Rounded = 1
        Square = 2
        Sloping = 3
        Classic = 4
        Flat = 5
        Office = 6
    End Enum

    Public Enum VisualStyle
        Custom = 0
        Standard = 1
        Classic = 2
        Blue = 3
        Silver = 4
        Black = 5
        Plain = 6
    End Enum

    Public Class C1DockingTab
        Inherits TabControl
        Implements System.ComponentModel.ISupportInitialize

        Public Property BorderStyle As BorderStyle
        Public Property Indent As Integer
        Public Property SelectedTabBold As Boolean
        Public Property TabSizeMode As TabSizeModeEnum
        Public Property TabsSpacing As Integer
        ''' <summary>
        ''' TabStyle, VisualStyle, TabSizeMode and the other look settings are only stored in this
        ''' stub and change nothing drawn, whereas in C1Command they set how the tabs look.
        ''' </summary>
        Public Property TabStyle As TabStyleEnum
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleBase As VisualStyle

        Public Shadows Property SelectedTab() As C1DockingTabPage
            Get
                Return CType(MyBase.SelectedTab, C1DockingTabPage)
            End Get
            Set(ByVal Value As C1DockingTabPage)
                MyBase.SelectedTab = Value
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class C1DockingTabPage
        Inherits TabPage

        Public Property TabBackColor As Color
        Public Property TabBackColorSelected As Color
        Public Property TabForeColor As Color
        Public Property TabForeColorSelected As Color

    End Class

End Namespace
