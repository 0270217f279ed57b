Namespace Global.ObredexCommon.Obredex.Editors

    ''' <summary>Keeps each user's grid layouts: a view's layout saved for the user, screen and view is restored
    ''' when the screen opens, and saved again when it closes.</summary>
    Public Class SaveRestore

        Private ReadOnly Klasor As String

        Public Sub New(layoutPath As String, userCode As String)
            ' A relative layout folder is taken from the program's folder, wherever the program was started from.
            Klasor = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, layoutPath, userCode)
        End Sub

        Public Sub EventObject(view As DevExpress.XtraGrid.Views.Base.ColumnView, formName As String)
            Dim Dosya = IO.Path.Combine(Klasor, formName & "." & view.Name & ".xml")
            If IO.File.Exists(Dosya) Then view.RestoreLayoutFromXml(Dosya)
            Dim Form = view.GridControl.FindForm()
            AddHandler Form.FormClosing,
                Sub()
                    IO.Directory.CreateDirectory(Klasor)
                    view.SaveLayoutToXml(Dosya)
                End Sub
        End Sub

    End Class

End Namespace
