Namespace Global.ObredexCommon

    ''' <summary>The set-up the library's small windows share: a window over its caller and a read-only list.</summary>
    Friend Module Pencereler

        ''' <summary>A window opened in the middle of its caller and left out of the task bar.</summary>
        Friend Sub AltPencere(form As Form, baslik As String, boyut As Size)
            form.Text = baslik
            form.Size = boyut
            form.StartPosition = FormStartPosition.CenterParent
            form.ShowInTaskbar = False
        End Sub

        ''' <summary>A read-only list filling its place: whole rows are selected and its columns share the width.</summary>
        Friend Sub SaltOkunurListe(liste As DataGridView)
            liste.Dock = DockStyle.Fill
            liste.ReadOnly = True
            liste.AllowUserToAddRows = False
            liste.AllowUserToDeleteRows = False
            liste.RowHeadersVisible = False
            liste.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            liste.AutoGenerateColumns = False
            liste.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        End Sub

        ''' <summary>A list column showing the field, with its share of the width; n2 amounts are right-aligned.</summary>
        Friend Function Kolon(alan As String, baslik As String, bicim As String, genislik As Single) As DataGridViewTextBoxColumn
            Dim k As New DataGridViewTextBoxColumn With {.Name = alan, .DataPropertyName = alan, .HeaderText = baslik, .FillWeight = genislik}
            k.DefaultCellStyle.Format = bicim
            If bicim = "n2" Then k.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Return k
        End Function

        ''' <summary>The Kapat button at the top right of its panel; it closes the window with Cancel.</summary>
        Friend Sub KapatDugmesi(dugme As Button, x As Integer, y As Integer)
            dugme.Text = "Kapat"
            dugme.DialogResult = DialogResult.Cancel
            dugme.SetBounds(x, y, 80, 26)
            dugme.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        End Sub

    End Module

End Namespace
