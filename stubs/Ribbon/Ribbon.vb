' Plain stand-in for the open-source Office-style ribbon control. It has only the types and members
' that Menu.Designer.vb and Menu.vb use. The ribbon is shown as a TabControl with a tab page per
' RibbonTab, a labelled GroupBox per RibbonPanel holding a ToolStrip, a ToolStripButton per
' RibbonButton and a ToolStripDropDownButton for a button with Style DropDown.
Namespace System.Windows.Forms

    Public Enum RibbonArrowDirection
        Down
        Left
    End Enum

    Public Enum RibbonElementSizeMode
        Compact
        Large
    End Enum

    Public Enum RibbonButtonStyle
        Normal
        DropDown
    End Enum

    Public Class Ribbon
        Inherits Control

        Public ReadOnly Property Tabs As New List(Of RibbonTab)
        Public Property CaptionBarVisible As Boolean
        Public Property Minimized As Boolean
        Public ReadOnly Property OrbDropDown As New RibbonOrbDropDown
        Public Property OrbImage As Image
        Public Property OrbVisible As Boolean
        ' Not shown; it only holds what the designer sets on it.
        Public ReadOnly Property QuickAcessToolbar As New RibbonButton
        Public Property TabsMargin As Padding
        Public Property TabSpacing As Integer

        ' The designer fills Tabs, Panels and Items before the form is shown, so the controls are
        ' made once, when this control is created.
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Dim tabblad As New TabControl With {.Dock = DockStyle.Fill}
            For Each rtab In Tabs
                Dim rij As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False}
                For Each paneel In rtab.Panels
                    ' Mono sizes a ToolStrip neither to 32-pixel images nor in the control's font by itself.
                    Dim balk As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.None, .Location = New Point(3, 16), .ImageScalingSize = New Size(32, 32), .MinimumSize = New Size(0, 58), .Font = Font}
                    For Each item In paneel.Items
                        balk.Items.Add(item.Maak(False))
                    Next
                    Dim groep As New GroupBox With {.Text = paneel.Text, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
                    groep.Controls.Add(balk)
                    rij.Controls.Add(groep)
                Next
                Dim blad As New TabPage(rtab.Text)
                blad.Controls.Add(rij)
                tabblad.TabPages.Add(blad)
            Next
            Controls.Add(tabblad)
        End Sub
    End Class

    Public Class RibbonOrbDropDown
        Public Property BorderRoundness As Integer
        Public Property Location As Point
        Public Property Name As String
        Public Property Size As Size
        Public Property TabIndex As Integer
    End Class

    Public Class RibbonTab
        Public ReadOnly Property Panels As New List(Of RibbonPanel)
        Public Property Tag As Object
        Public Property Text As String
    End Class

    Public Class RibbonPanel
        Public ReadOnly Property Items As New List(Of RibbonItem)
        Public Property Tag As Object
        Public Property Text As String
        ' The panel has no "more" button here, so this event is never raised.
        Public Event ButtonMoreClick As EventHandler
    End Class

    ''' <summary>
    ''' What buttons and separators share. knop is the ToolStrip item shown for it, made by Maak;
    ''' every change to Text, Image, SmallImage, ToolTip or Visible is put on it at once.
    ''' </summary>
    Public MustInherit Class RibbonItem
        Friend knop As ToolStripItem
        Private mText, mToolTip As String
        Private mImage, mSmallImage As Image
        Private mVisible As Boolean = True

        Public Property AltKey As String
        Public Property Tag As Object
        Public Property ToolTipImage As Image
        Public Property ToolTipTitle As String
        Public Property Value As String

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(ByVal waarde As String)
                mText = waarde
                Toon()
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return mToolTip
            End Get
            Set(ByVal waarde As String)
                mToolTip = waarde
                Toon()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return mImage
            End Get
            Set(ByVal waarde As Image)
                mImage = waarde
                Toon()
            End Set
        End Property

        Public Property SmallImage As Image
            Get
                Return mSmallImage
            End Get
            Set(ByVal waarde As Image)
                mSmallImage = waarde
                Toon()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal waarde As Boolean)
                mVisible = waarde
                Toon()
            End Set
        End Property

        Friend MustOverride Function Maak(ByVal inDropDown As Boolean) As ToolStripItem

        ' A drop-down entry shows the small image; a button in a panel the large one if it has one.
        Protected Sub Toon()
            If knop Is Nothing Then Return
            knop.Text = mText
            knop.ToolTipText = mToolTip
            knop.Image = If(TypeOf knop Is ToolStripMenuItem OrElse mImage Is Nothing, mSmallImage, mImage)
            knop.Available = mVisible
        End Sub
    End Class

    Public Class RibbonButton
        Inherits RibbonItem

        Public ReadOnly Property DropDownItems As New List(Of RibbonItem)
        Public Property DropDownArrowDirection As RibbonArrowDirection
        Public Property DropDownArrowSize As Size
        Public Property MaxSizeMode As RibbonElementSizeMode
        Public Property MinSizeMode As RibbonElementSizeMode
        Public Property Style As RibbonButtonStyle
        Public Event Click As EventHandler

        Public Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Public Sub CloseDropDown()
            If TypeOf knop Is ToolStripDropDownItem Then CType(knop, ToolStripDropDownItem).HideDropDown()
        End Sub

        Friend Overrides Function Maak(ByVal inDropDown As Boolean) As ToolStripItem
            If Style = RibbonButtonStyle.DropDown Then
                Dim lijst As New ToolStripDropDownButton
                For Each item In DropDownItems
                    lijst.DropDownItems.Add(item.Maak(True))
                Next
                knop = lijst
            ElseIf inDropDown Then
                knop = New ToolStripMenuItem
            Else
                knop = New ToolStripButton
            End If
            If Not inDropDown Then
                knop.TextImageRelation = TextImageRelation.ImageAboveText
            End If
            AddHandler knop.Click, Sub() PerformClick()
            Toon()
            Return knop
        End Function
    End Class

    Public Class RibbonSeparator
        Inherits RibbonItem

        Friend Overrides Function Maak(ByVal inDropDown As Boolean) As ToolStripItem
            knop = New ToolStripSeparator
            Toon()
            Return knop
        End Function
    End Class

End Namespace
