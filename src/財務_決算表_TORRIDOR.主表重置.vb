' Resets the main grid's binding, the ds2 data and the grid layout, then calls ConnOpen.
Partial Public Class 財務_決算表_TORRIDOR
    Inherits System.Windows.Forms.Form

    Private Sub Set_DGV2開始()

        主表_dgv.DataSource = Nothing
        ds2.Clear()
        主表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        主表_dgv.ColumnHeadersHeight = 50
        主表_dgv.AllowUserToAddRows = False

        主表_dgv.RowTemplate.Height = DD

        ConnOpen()


    End Sub


End Class
