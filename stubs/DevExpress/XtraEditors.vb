' Stand-in for DevExpress: DevExpress.XtraEditors forms and editors, built on System.Windows.Forms.
Namespace DevExpress.XtraEditors

    Public Class FormIconOptions
        Public Property Image As Image
        Public Property Icon As Icon
    End Class

    Public Class XtraForm
        Inherits Form

        Public ReadOnly Property IconOptions As New FormIconOptions
    End Class

End Namespace
