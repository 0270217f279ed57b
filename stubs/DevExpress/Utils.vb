' Stand-in for DevExpress: DevExpress.Utils and DevExpress.Data, the appearance and format types the screens set.
Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
    End Enum

    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As FormatType = FormatType.None
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
    End Class

    Public Class AppearanceObject
        ''' <summary>
        ''' Setting Font, ForeColor or BackColor leaves the matching Options flag as it is here,
        ''' whereas DevExpress turns it on when the value is set.
        ''' </summary>
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Empty
        Public Property BackColor As Color = Color.Empty
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    ''' <summary>A component the designer may add to the form's container and sets up between BeginInit and EndInit.</summary>
    Public MustInherit Class DesignerComponent
        Inherits Component
        Implements ISupportInitialize

        Protected Sub New()
        End Sub

        Protected Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.Data

    Public Enum SummaryItemType
        Sum
        Count
        None
    End Enum

End Namespace
