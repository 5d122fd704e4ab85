Friend Class MDICSM

    Private Sub MDICSM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Ply boxes take and show a decimal point, and Val reads only a point, whatever the system culture.
        My.Application.ChangeCulture("")
        G_MaxNumberOfPlies = 100
        G_CurrentWorkingDirectory = My.Application.Info.DirectoryPath
        G_DatabaseName = "brimelin.db"
        G_ReDimZero(0)
        frmElastic.Show()
    End Sub

End Class
