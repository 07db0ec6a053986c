Public Class Form2
    ''' <summary>
    ''' The facts of each preset, in the order of ListBox1's items, separated by commas.
    ''' </summary>
    Dim presets() As String = {
        "2 + 3,4 + 5,6 + 7,8 + 9,10 + 5",
        "9 - 4,8 - 3,7 - 7,12 - 6,5 - 5",
        "2 * 3,4 * 3,5 * 5,6 * 7,9 * 8",
        "6 / 2,9 / 3,8 / 4,10 / 5,3 / 3"}

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        Form1.TextBox1.Text = Replace(presets(ListBox1.SelectedIndex), ",", vbNewLine)
        Me.Close()
    End Sub
End Class
