Public Class Main_Window
    Private Sub btnladger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnladger.Click
        Ladger.Show()
    End Sub

    Private Sub btneditsheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btneditsheet.Click
        Edit_Sheet.Show()
    End Sub
End Class
