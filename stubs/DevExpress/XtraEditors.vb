' Stand-in for DevExpress: DevExpress.XtraEditors forms and editors, built on System.Windows.Forms.
Namespace DevExpress.XtraEditors

    Public Class FormIconOptions
        Public Property Image As Image
        Public Property Icon As Icon
    End Class

    Public Class XtraForm
        Inherits Form

        Public ReadOnly Property IconOptions As New FormIconOptions
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject

        ''' <summary>Takes the Appearance colours and font when the form is first shown.</summary>
        Protected Overrides Sub OnLoad(e As EventArgs)
            If Not Appearance.BackColor.IsEmpty Then BackColor = Appearance.BackColor
            If Not Appearance.ForeColor.IsEmpty Then ForeColor = Appearance.ForeColor
            If Appearance.Font IsNot Nothing Then Font = Appearance.Font
            MyBase.OnLoad(e)
        End Sub
    End Class

End Namespace
