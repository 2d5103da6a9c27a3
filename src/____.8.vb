Partial Public Class 私有財務
    Inherits System.Windows.Forms.Form

    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents CheckBox3 As CheckBox

    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        ' Value includes the time of day, so any time after midnight today also unticks it.
        If DateTimePicker1.Value <> Today Then
            CheckBox3.Checked = False
        End If
    End Sub
End Class
