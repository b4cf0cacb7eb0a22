''' <summary>
''' Shown at the end of a quiz: the counts, the words answered wrong, and the three ways on.
''' </summary>
Public Class conclusieDialog
    Dim gemaakteFouten As ArrayList

    Public Sub New(ByVal aantalgoed As Integer, ByVal aantalfout As Integer, ByVal gemaakteFouten As ArrayList)
        InitializeComponent()

        Me.gemaakteFouten = gemaakteFouten
        lblAantalGoed.Text = "aantal goed: " & aantalgoed
        lblAantalFout.Text = "aantal fout: " & aantalfout
        For Each woord As String In gemaakteFouten
            lbxFouten.Items.Add(woord)
        Next
        ' Quizzing only the mistakes needs at least one mistake.
        cmdFoutenOpnieuw.Enabled = gemaakteFouten.Count > 0
    End Sub

    Private Sub cmdOpnieuw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpnieuw.Click
        Me.Close()
        frmMain.opnieuwOverhoren()
    End Sub

    Private Sub cmdFoutenOpnieuw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFoutenOpnieuw.Click
        Me.Close()
        frmMain.alleenFoutenOpnieuw(gemaakteFouten)
    End Sub

    Private Sub cmdStoppen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStoppen.Click
        Me.Close()
        frmMain.stoppenMetOverHoren()
    End Sub
End Class
