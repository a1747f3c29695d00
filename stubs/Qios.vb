' Stand-in for the Qios DevSuite controls, which no package registry serves: small working controls
' built on Windows Forms, with only the members that the program's forms use.

Namespace Qios.DevSuite.Components

    ''' <summary>A push button with a tool tip text.</summary>
    Public Class QButton
        Inherits Button

        Public Property ToolTipText As String
    End Class

    Public Class QCompositeEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>An item of a launch bar; the bar shows it as a button labelled with its Title.</summary>
    Public Class QCompositeButton
        Inherits Component

        Public Property Title As String

        Public Event ItemActivated(ByVal sender As Object, ByVal e As QCompositeEventArgs)

        Friend Sub Activate(ByVal e As QCompositeEventArgs)
            RaiseEvent ItemActivated(Me, e)
        End Sub
    End Class

    Public Class QCompositeImage
        Inherits Component
    End Class

    Public Class QCompositeItemControl
        Inherits Component
    End Class

End Namespace

Namespace Qios.DevSuite.Components.Ribbon

    Public Class QToolTipConfiguration
        Public Property AnimateWindow As Boolean
    End Class

    ''' <summary>A caption bar that shows its Text.</summary>
    Public Class QRibbonCaption
        Inherits Label
        Implements ISupportInitialize

        Public Sub New()
            TextAlign = ContentAlignment.MiddleCenter
            BackColor = SystemColors.ActiveCaption
            ForeColor = SystemColors.ActiveCaptionText
        End Sub

        Public Property LocalFont As Font
            Get
                Return Font
            End Get
            Set(ByVal value As Font)
                Font = value
            End Set
        End Property

        Public ReadOnly Property ToolTipConfiguration As New QToolTipConfiguration

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class QRibbonLaunchBar
        Inherits Component
    End Class

    Public Class QRibbonSeparator
        Inherits Component
    End Class

    ''' <summary>
    ''' A bar that shows its Items; each QCompositeButton is a button labelled with its Title, and a
    ''' click raises that item's ItemActivated, then the bar's own.
    ''' </summary>
    Public Class QRibbonLaunchBarHost
        Inherits FlowLayoutPanel
        Implements ISupportInitialize

        Public ReadOnly Property Items As New List(Of Component)
        Public Property LaunchBar As QRibbonLaunchBar

        Public Event ItemActivated(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeEventArgs)

        ''' <summary>The bar grows to the rows that its buttons need at the window's width.</summary>
        Public Sub New()
            AutoSize = True
            AutoSizeMode = AutoSizeMode.GrowAndShrink
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>The designer sets the items' titles after adding them, so the buttons are made here.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Controls.Clear()
            For Each item In Items
                Dim composite = TryCast(item, QCompositeButton)
                If composite Is Nothing Then Continue For
                Dim button As New Button With {.Text = composite.Title, .AutoSize = True}
                AddHandler button.Click, Sub()
                                             Dim e As New Qios.DevSuite.Components.QCompositeEventArgs
                                             composite.Activate(e)
                                             RaiseEvent ItemActivated(Me, e)
                                         End Sub
                Controls.Add(button)
            Next
        End Sub
    End Class

End Namespace
