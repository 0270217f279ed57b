' Stand-in for DevExpress: DevExpress.XtraTab, a tab control and its pages over System.Windows.Forms.TabControl.
' A page with PageEnabled off cannot be selected and its controls are disabled.
Imports DevExpress.Utils

Namespace DevExpress.XtraTab

    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject
        Public ReadOnly Property HeaderActive As New AppearanceObject
    End Class

    Public Class XtraTabPage
        Inherits TabPage

        Public Property PageEnabled As Boolean
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private pendingPage As XtraTabPage

        Public ReadOnly Property AppearancePage As New PageAppearance
        ''' <summary>
        ''' In this stub the event is raised with empty EventArgs; DevExpress raises
        ''' SelectedPageChanged with TabPageChangedEventArgs, which name the previous page and the
        ''' new one.
        ''' </summary>
        Public Event SelectedPageChanged As EventHandler

        ''' <summary>The page shown; one set before it is added is selected when it comes.</summary>
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                pendingPage = value
                If value IsNot Nothing AndAlso TabPages.Contains(value) Then
                    SelectedTab = value
                    pendingPage = Nothing
                End If
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If pendingPage IsNot Nothing AndAlso e.Control Is pendingPage Then SelectedTabPage = pendingPage
        End Sub

        Protected Overrides Sub OnSelecting(e As TabControlCancelEventArgs)
            MyBase.OnSelecting(e)
            If e.TabPage IsNot Nothing AndAlso Not e.TabPage.Enabled Then e.Cancel = True
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If pendingPage IsNot Nothing Then SelectedTabPage = pendingPage
        End Sub
    End Class

End Namespace
