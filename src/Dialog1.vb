''' <summary>
''' Settings that CheckBand and selectAntenna read: each CheckBox and NumericUpDown holds the name
''' of its registry value in Tag ("160" ... "6", "GENE"; "A160" ... "A6", "A999").
''' </summary>
Public Class Dialog1

    Private Const SettingsKey As String = "HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher"

    Private Sub Dialog1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A missing value shows unchecked and antenna 1.
        For Each c As Control In Me.Controls
            If TypeOf c Is CheckBox Then
                CType(c, CheckBox).Checked = CBool(My.Computer.Registry.GetValue(SettingsKey, c.Tag, False))
            ElseIf TypeOf c Is NumericUpDown Then
                CType(c, NumericUpDown).Value = CInt(If(My.Computer.Registry.GetValue(SettingsKey, c.Tag, 1), 1))
            End If
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        For Each c As Control In Me.Controls
            If TypeOf c Is CheckBox Then
                My.Computer.Registry.SetValue(SettingsKey, c.Tag, CType(c, CheckBox).Checked)
            ElseIf TypeOf c Is NumericUpDown Then
                My.Computer.Registry.SetValue(SettingsKey, c.Tag, CInt(CType(c, NumericUpDown).Value))
            End If
        Next
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
