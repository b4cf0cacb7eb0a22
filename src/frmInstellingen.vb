' Settings dialog that keeps two fields of frmMain in step with two up-down lists, storing each
' selected index rather than its text.
Imports System.Math
Public Class frmInstellingen

    Private Sub frmInstellingen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs each time the dialog is shown; the lists are filled the first time only.
        If DomainUpDown1.Items.Count = 0 Then
            DomainUpDown1.Items.Add("uit")
            For t As Integer = 1 To 20
                DomainUpDown1.Items.Add(t & " s")
            Next
        End If
        ' The stored interval is used directly as an index, so it must lie between 0 and 20: 0
        ' selects "uit", and 5 selects "5 s".
        DomainUpDown1.SelectedIndex = frmMain.interval

        If DomainUpDown2.Items.Count = 0 Then
            For t As Integer = 0 To 100 Step 10
                DomainUpDown2.Items.Add(t & " %")
            Next
        End If
        ' The percentage is kept as an index between 0 and 10, and each step is 10 %, so an index
        ' of 3 shows "30 %".
        DomainUpDown2.SelectedIndex = frmMain.voorzegPercentage

    End Sub

    Private Sub DomainUpDown1_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DomainUpDown1.SelectedItemChanged
        frmMain.interval = DomainUpDown1.SelectedIndex
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub DomainUpDown2_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DomainUpDown2.SelectedItemChanged
        ' Writes the index back, so frmMain never holds the percentage itself.
        frmMain.voorzegPercentage = DomainUpDown2.SelectedIndex
    End Sub
End Class
