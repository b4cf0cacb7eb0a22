Public Class bewerkenDialog

    ''' <summary>
    ''' False means the word itself (the key in woordenlijst) is edited; True means one of its
    ''' translations is edited.
    ''' </summary>
    Dim welkeBewerking As Boolean

    Public Sub New(ByVal welkeBewerking As Boolean, ByVal tebewerkenWoord As String)
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        TextBox1.Text = tebewerkenWoord
        Me.welkeBewerking = welkeBewerking

    End Sub

    Private Sub frmBewerken_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try

            ' Empty text changes nothing, but the dialog still closes.
            If welkeBewerking = False And TextBox1.Text <> "" Then 'begrip bewerken
                If frmMain.invoer.lbxVertaling.Items.Count > 0 Then

                    '1. originele begrip zin klaarmaken om toe te voegen
                    Dim begripzinOriginele As New ArrayList 'hier moeten die lijnen in
                    'oude info dat begrip ophalen
                    begripzinOriginele = woordenlijst(frmMain.invoer.lbxTeOverhorenWoord.SelectedItem)

                    '2. nieuwe key toevoegen met dat/die vertalingen; een bestaand woord stopt hier, voor er iets verwijderd is
                    woordenlijst.Add(TextBox1.Text, begripzinOriginele)

                    '3. oude key verwijderen
                    woordenlijst.Remove(frmMain.invoer.lbxTeOverhorenWoord.SelectedItem)
                    frmMain.invoer.lbxTeOverhorenWoord.Items.Remove(frmMain.invoer.lbxTeOverhorenWoord.SelectedItem)
                    frmMain.invoer.lbxTeOverhorenWoord.Items.Add(TextBox1.Text)
                Else
                    ' Without translations in the list box, the renamed word gets Nothing as its
                    ' value instead of the old list.
                    woordenlijst.Add(TextBox1.Text, Nothing)
                    woordenlijst.Remove(frmMain.invoer.lbxTeOverhorenWoord.SelectedItem)
                    frmMain.invoer.lbxTeOverhorenWoord.Items.Remove(frmMain.invoer.lbxTeOverhorenWoord.SelectedItem)
                    frmMain.invoer.lbxTeOverhorenWoord.Items.Add(TextBox1.Text)
                End If

                ' The new word is appended at the end, so it is reselected to keep the form on it.
                frmMain.invoer.lbxTeOverhorenWoord.SelectedItem = TextBox1.Text

            ElseIf welkeBewerking = True And TextBox1.Text <> "" Then 'vertaling bewerken
                'het enige wat we hiervan proberen te veranderen, is de vertalingen in de arraylist, de invoer voor de map zullen we al meegeven.

                '1. arraylist met al de vertalingen ophalen voor dat begrip daaruit
                Dim vertalingen As New ArrayList
                vertalingen = woordenlijst(frmMain.invoer.lbxTeOverhorenWoord.SelectedItem)

                '2. origineel erin verwijderen
                woordenlijst(frmMain.invoer.lbxTeOverhorenWoord.SelectedItem) = Nothing
                ' ArrayList.Remove drops only the first match; the new text is appended, so its
                ' position changes.
                vertalingen.Remove(frmMain.invoer.lbxVertaling.SelectedItem)

                '3. nieuwe erin toevoegen (nog al dan niet)
                vertalingen.Add(TextBox1.Text)

                '4. en nieuwe arraylist weer toevoegen aan de map
                woordenlijst(frmMain.invoer.lbxTeOverhorenWoord.SelectedItem) = vertalingen
                frmMain.invoer.refresher()

            End If

            Me.Close()

        Catch ex As System.ArgumentException
            ' The ArgumentException is read as the new word already being a key in woordenlijst;
            ' the old word is still there, and the dialog still closes.
            MsgBox("dit te vertalen woord bestaat al..")
            Me.Close()

        End Try

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim frmSymbolen As frmSymbolen

        If welkeBewerking = False Then
            frmSymbolen = New frmSymbolen(2)
        Else
            frmSymbolen = New frmSymbolen(3)
        End If

        frmSymbolen.FormBorderStyle = FormBorderStyle.FixedDialog
        frmSymbolen.MaximizeBox = False
        frmSymbolen.MinimizeBox = False
        frmSymbolen.StartPosition = FormStartPosition.CenterScreen
        ' Without a control box the picker has to be closed from its own controls.
        frmSymbolen.ControlBox = False 'kruisje weg

        frmSymbolen.ShowDialog()
    End Sub
End Class
