Namespace Global.ObredexCommon.Obredex.Editors

    ''' <summary>The program's message boxes, titled with the application name.</summary>
    Public Class Messages

        ''' <summary>
        ''' The title of every box: the application name given when the object is created.
        ''' </summary>
        Private ReadOnly Baslik As String

        Public ReadOnly Property Saved As String = "Kayıt Edildi ..."
        Public ReadOnly Property Deleted As String = "Kayıt Silindi ..."
        Public ReadOnly Property AskSave As String = "Kayıt Edilsin mi ?"

        Public Sub New(applicationName As String)
            Baslik = applicationName
        End Sub

        ''' <summary>
        ''' Only the exception's message is shown, not its type or any inner exception.
        ''' </summary>
        Public Sub Hata(ex As Exception)
            MessageBox.Show(ex.Message, Baslik, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        Public Sub Mesaj(text As String, Optional warning As Boolean = False)
            MessageBox.Show(text, Baslik, MessageBoxButtons.OK, If(warning, MessageBoxIcon.Warning, MessageBoxIcon.Information))
        End Sub

        ''' <summary>
        ''' Returns OK or Cancel. Closing the box with Escape or its close button gives Cancel.
        ''' </summary>
        Public Function Sor(text As String, Optional warning As Boolean = False) As DialogResult
            Return MessageBox.Show(text, Baslik, MessageBoxButtons.OKCancel, If(warning, MessageBoxIcon.Warning, MessageBoxIcon.Question))
        End Function

    End Class

End Namespace
