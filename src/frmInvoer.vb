''' <summary>
''' Entry screen for the quiz words and their translations. Words are keys in woordenlijst; a key's
''' value is Nothing until its first translation, then an ArrayList of translation strings.
''' </summary>
Public Class frmInvoer
    ''' <summary>
    ''' Dialogs from the most recent edits: bewerkeninvoer for a word and bewerkeninvoer1 for a
    ''' translation. Each field is replaced on every edit click.
    ''' </summary>
    Public bewerkeninvoer As bewerkenDialog
    Public bewerkeninvoer1 As bewerkenDialog



    Private Sub cmdTeOverhorenWoordInvoer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTeOverhorenWoordInvoer.Click
        '****************************************************
        ' controleert of de invoer klopt
        '***************************************************
        If txtTeOverhorenWoordInvoer.Text <> "" And txtTeOverhorenWoordInvoer.Text <> "$" And txtTeOverhorenWoordInvoer.Text <> "%" Then

            ' The word goes into woordenlijst before the list box, so a duplicate throws before
            ' the list box gets a second copy of it.
            Try
                ' voert het woord toe de lijst
                woordenlijst.Add(txtTeOverhorenWoordInvoer.Text, Nothing)
                ' voer woord toe aan lijstbox 
                lbxTeOverhorenWoord.Items.Add(txtTeOverhorenWoordInvoer.Text)
                ' selecteert het zojuist toegevoegde woord
                lbxTeOverhorenWoord.SelectedItem = txtTeOverhorenWoordInvoer.Text
                ' vervolgens wordt er een procedure aangeroepen die de vertalingen toont.
                refresher()
                ' de focus moet wijzigen van dit vak naar dat waar het woord vertaald wordt
                txtVertalingInvoer.Focus()

                If woordenlijst.Keys.Count > 0 Then
                    ' controleert of er wel woorden in de woordenlijst staan. pas dan mogen er gegevens worden opgeslagen
                    frmMain.OpslaanAlsToolStripMenuItem.Enabled = True
                    ' knoppen bewerken en verwijderen worden geactiveerd als er een woord is ingevoerd
                    cmdTeOverhorenWoordBewerken.Enabled = True
                    cmdTeOverhorenWoordVerwijderen.Enabled = True
                End If

                ' Set only after a successful add; a duplicate word leaves the flag unchanged.
                wijzigingenAangebracht = True

            Catch
                ' fout wordt uitgevoerd als het te vertalen woord al bestaat
                MsgBox("Dit te vertalen woord bestaat al, u moet een orgineel woord invoeren..")
            End Try
            ' hele frame leegmaken
            txtTeOverhorenWoordInvoer.Text = ""


        Else
            ' foutboodschap als de invoer niet juist is.
            If txtTeOverhorenWoordInvoer.Text = "$" Or txtTeOverhorenWoordInvoer.Text = "%" Then
                MsgBox("u mag geen % of $ teken gebruiken!")
            Else
                MsgBox("u heeft niets ingevoerd!")
            End If
        End If



    End Sub

    Private Sub cmdVertalingInvoer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVertalingInvoer.Click
        '******************************************************************
        ' hier wordt de invoer proceduur voor de vertalingen beschreven
        '*****************************************************************
        ' ook hier wordt gecontroleerd of de opgegeven waarde de tekens $ of % is, ook leidt het leeg zijn van text naar een foutboodschap
        Dim tijdelijkeArray As New ArrayList

        ' Only an ArgumentException is caught, and it is reported as "no word selected". Any other
        ' exception from this block is not handled here.
        Try
            If txtVertalingInvoer.Text <> "" And txtVertalingInvoer.Text <> "$" And txtVertalingInvoer.Text <> "%" Then
                ' leid er van af dat de inhoud wel in orde is
                wijzigingenAangebracht = True
                ' deze procedure is op verschillende manieren te gebruiken, men kan
                ' een extra vertaling van een gekend woord toevoegen
                ' men kan echter een vertaling toevoegen aan een geheel nieuw woord, dan moet er een nieuwe array worden gevormd
                ' door deze combinatie van voorwaarden (lege value v/d key in de woordenlijst en arraylist hier tussenvoegen)
                ' kan men zo tot oneindig veel vertalingen voeren

                If woordenlijst(lbxTeOverhorenWoord.SelectedItem) Is Nothing Then

                    ' vult de array en voert hem toe aan het geselecteerde woord in de woordenlijst
                    tijdelijkeArray.Add(txtVertalingInvoer.Text)
                    ' A word without translations gets a fresh one-element list. Later
                    ' translations are appended to this same list in the Else branch.
                    woordenlijst(lbxTeOverhorenWoord.SelectedItem) = tijdelijkeArray
                Else
                    ' deze procedure wordt gevolgd zodra de key al een waarde heeft, in dat geval wordt de text aan de bestaande array toegevoegd.
                    tijdelijkeArray = woordenlijst(lbxTeOverhorenWoord.SelectedItem)

                    tijdelijkeArray.Add(txtVertalingInvoer.Text)

                    ' Writing the list back keeps the key pointing at the list that was just
                    ' extended.
                    woordenlijst(lbxTeOverhorenWoord.SelectedItem) = tijdelijkeArray
                End If

                ' roept de procedure refresher op die een kijkje neemt in de woordenlijst en de vertalingenbox juist zet
                refresher()
                ' focus komt te liggen op de vertalingen invoer
                txtVertalingInvoer.Focus()
                ' niet vergeten te legen
                txtVertalingInvoer.Text = ""

                ' Quizzing is switched on here and off again by the delete handlers.
                If woordenlijst.Values.Count > 0 Then
                    frmMain.OverhorenToolStripMenuItem.Enabled = True
                    frmMain.ToolStripoverhoren.Enabled = True
                End If

            Else
                If txtVertalingInvoer.Text = "$" Or txtVertalingInvoer.Text = "%" Then
                    MsgBox("u mag geen % of $ teken gebruiken!")
                Else
                    MsgBox("u heeft niets ingevoerd!")
                End If
            End If
        Catch Err As ArgumentException
            MsgBox("er is geen te vertalen woord geselecteerd")
        End Try

    End Sub

    Sub refresher()

        '*******************************************************
        ' deze procedure zorgt ervoor dat de vertalingenlijstbox steeds wordt ververst
        '*******************************************************
        ' deze procedure kijkt naar de inhoud van de waarde tov de inhoud van een key, meer bepaald kijkt hij naar de arraylist
        ' er wordt gekeken of deze leeg is en dit wordt verder uitgewerkt.
        '
        ' eerst en vooral maakt hij de lijstbox leeg
        lbxVertaling.Items.Clear()
        ' de tijdelijke array wordt leeggemaakt
        Dim tijdelijkeArray As New ArrayList

        Try
            ' als de key een ingevulde arraylist bevat
            If Not woordenlijst(lbxTeOverhorenWoord.SelectedItem) Is Nothing Then
                ' wordt de tijdelijkearray gevuld met de inhoud van de arraylist in woordenlijst
                tijdelijkeArray = woordenlijst(lbxTeOverhorenWoord.SelectedItem)

                ' Elements are read as String; each translation is added as the text box's text.
                For Each element As String In tijdelijkeArray
                    ' voert elk woord in de array toe aan de lijstbox
                    lbxVertaling.Items.Add(element)
                Next

                ' de geselecteerde index is de laatste, idee is dat als er een woord wordt toegevoegd, deze ook effectief aan de lijst wordt toegewezen
                lbxVertaling.SelectedIndex = lbxVertaling.Items.Count - 1

                ' These buttons are only set here when the word already has a list. A word whose
                ' value is Nothing leaves them as they were.
                If tijdelijkeArray.Count > 0 Then
                    ' het bewerken en verwijderen van de vertaling wordt geactiveerd
                    cmdVertalingBewerken.Enabled = True
                    cmdVertalingVerwijderen.Enabled = True

                Else
                    ' het bewerken en verwijderen van de vertaling wordt gedeactiveerd
                    cmdVertalingBewerken.Enabled = False
                    cmdVertalingVerwijderen.Enabled = False
                End If
            End If

        Catch
            ' als er nergens een key geselecteerd staat... opdat we dit kunnen gebruiken door andere procedures
        End Try

    End Sub

    ''' <summary>
    ''' Selecting a word, including the programmatic selections in the add and delete handlers,
    ''' reloads the translation box through refresher.
    ''' </summary>
    Private Sub lbxTeOverhorenWoord_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbxTeOverhorenWoord.SelectedValueChanged
        ' deze gebruik ik om de vetalingen in de lijstbox te updaten bij het selecteren van een woord
        refresher()
    End Sub

    Private Sub cmdTeOverhorenWoordVerwijderen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTeOverhorenWoordVerwijderen.Click
        ' deze sub verwijderd een te vertalen woord
        Try
            Dim teVerwijderenIndex As Integer
            ' If the list box is empty, the index stays 0, and the selection below becomes -1.
            If lbxTeOverhorenWoord.Items.Count > 0 Then
                ' eerst onthoud ik de index van het item in de lijstbox
                teVerwijderenIndex = lbxTeOverhorenWoord.SelectedIndex

            End If

            ' The dictionary entry must be removed first. Removing the list box item changes
            ' SelectedItem, and the Remove call would then use a different key. After both removes
            ' the handler selects the previous row: deleting index 3 selects index 2, and deleting
            ' index 0 selects -1, which clears the selection.
            woordenlijst.Remove(lbxTeOverhorenWoord.SelectedItem)
            lbxTeOverhorenWoord.Items.Remove(lbxTeOverhorenWoord.SelectedItem)
            ' tenslotte as selectindex ervoor zorgen dat alles wordt geselecteerd op dezelfde plaats als het woord, bijgeeolg rest ons de opdracht -1


            lbxTeOverhorenWoord.SelectedIndex = teVerwijderenIndex - 1

            ' With no words left, every edit and delete button and the quiz options are switched
            ' off.
            If woordenlijst.Keys.Count <= 0 Then
                cmdTeOverhorenWoordVerwijderen.Enabled = False
                cmdTeOverhorenWoordBewerken.Enabled = False
                cmdVertalingBewerken.Enabled = False
                cmdVertalingVerwijderen.Enabled = False
                frmMain.OverhorenToolStripMenuItem.Enabled = False
                frmMain.ToolStripoverhoren.Enabled = False

            End If
            wijzigingenAangebracht = True
        Catch err As Exception
            ' als er per ongeluk geen woord is geselecteerd.... 
            MsgBox("helaas kon door onbekende oorzaak het woord niet verwijderd worden..")
        End Try
    End Sub

    Private Sub cmdVertalingVerwijderen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVertalingVerwijderen.Click
        ' deze procedure verwijderd een vertaling van een woord dat te vertalen is.

        Dim teverwijderenindex As Integer
        ' Holds the list stored under the selected word, so removing from it changes the stored
        ' translations directly.
        Dim tijdelijkearray As New ArrayList

        ' zonder geselecteerd woord met vertalingen valt er niets te verwijderen
        If lbxTeOverhorenWoord.SelectedItem Is Nothing OrElse woordenlijst(lbxTeOverhorenWoord.SelectedItem) Is Nothing Then
            ' An emptied list is stored as Nothing rather than as an empty ArrayList, so this
            ' check also covers a word whose last translation was deleted.
            Exit Sub
        End If

        ' eerst verwijderen we het item van de vertalingslijstbox
        ' dit gebeurtdoor de index te controleren op de lijstbox
        If lbxVertaling.Items.Count > 0 Then
            ' The index is taken before the removal so that the previous row can be selected
            ' afterwards. The removal itself matches by text, so with duplicate translations the
            ' first matching one is removed.
            teverwijderenindex = lbxVertaling.SelectedIndex
        End If

        ' dan voeren we de tijdelijke array aan met de arraylist waarvan de key is geselecteerd in de lijstbox
        tijdelijkearray = woordenlijst(lbxTeOverhorenWoord.SelectedItem)
        ' vervolgens wordt er een element uit de arraylist verwijderd die geselecteerd staat in de lijstbox
        tijdelijkearray.Remove(lbxVertaling.SelectedItem)

        ' vervolgens wordt gecontroleert of de arraylist nog objecten bevat

        If tijdelijkearray.Count <= 0 Then
            ' deze arraylist bevat geen elementen meer en moet derhalve verwijderd worden
            ' dit wordt gedaan door hem leeg te laten
            woordenlijst(lbxTeOverhorenWoord.SelectedItem) = Nothing
            ' als de te vertalen woorden geen inhoud meer bevatten is er geen mogelijkheid meer tot overhoren, deze knop wordt dus uitgezet
            Dim nogVertalingen As Boolean = False
            For Each vertalingen As ArrayList In woordenlijst.Values
                If vertalingen IsNot Nothing AndAlso vertalingen.Count > 0 Then nogVertalingen = True
            Next
            If Not nogVertalingen Then
                frmMain.OverhorenToolStripMenuItem.Enabled = False
                frmMain.ToolStripoverhoren.Enabled = False
            End If
            ' er mogen ook geen items meer verwijderd worden in de lijstbox
            cmdVertalingVerwijderen.Enabled = False
            ' tot slot mag hij ook niet meer bewerkt worden
            cmdVertalingBewerken.Enabled = False
        Else
            ' na controle matig te zijn wordt de woordenlijst daarna terug opgevuld met de inhoud van de tijdelijke array

            woordenlijst(lbxTeOverhorenWoord.SelectedItem) = tijdelijkearray
            ' deze procedure volt dezelfde lijn als bij verwijderen van een te vertalingen woord.
            lbxVertaling.SelectedIndex = teverwijderenindex - 1
        End If
        ' Also removing the last translation is a change to save.
        wijzigingenAangebracht = True

        ' deze procedure zorgt ervoor dat al onze actie op de lijstbox direkt wordt geupdate
        refresher()


    End Sub

    Private Sub cmdTeOverhorenWoordBewerken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTeOverhorenWoordBewerken.Click
        ' The flag is set after the Try's If, whether or not a dialog was shown.
        Try
            ' het bewerken van een te vertalen woord kan enkel dan gebeuren als er een woord is geselecteerd, dan verschijnt een dialoogvenster waarmee het woord kan worden bewerkt.
            If lbxTeOverhorenWoord.SelectedItem IsNot Nothing Then
                ' als er een te vertalen woord in de teoverhorenwoord listbox geselecteerd staat.
                bewerkeninvoer = New bewerkenDialog(False, lbxTeOverhorenWoord.SelectedItem)
                ' roept het venster #bewerkenDialog# op, de waarde False geeft aan dat het om een te vertalen woord gaat.
                bewerkeninvoer.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
                ' Fixed border, no maximize or minimize, and centred on screen. The same settings
                ' are used for every dialog opened from this form.
                bewerkeninvoer.MaximizeBox = False
                bewerkeninvoer.MinimizeBox = False
                bewerkeninvoer.StartPosition = FormStartPosition.CenterScreen

                ' Modal: the code below runs only after the dialog closes.
                bewerkeninvoer.ShowDialog()
            Else
                MsgBox("u moet wel een woord selecteren..")
            End If

            wijzigingenAangebracht = True
        Catch
            MsgBox("er is een onbekende fout opgetreden..")
        End Try

    End Sub

    ''' <summary>
    ''' Edit and delete buttons start disabled and are enabled once a word or translation exists.
    ''' </summary>
    Private Sub frmInvoer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' bij het laden van het scherm wordt de knop "Opslaan als" beschikbaar gemaakt.
        frmMain.OpslaanAlsToolStripMenuItem.Enabled = True
        cmdTeOverhorenWoordBewerken.Enabled = False
        cmdTeOverhorenWoordVerwijderen.Enabled = False
        cmdVertalingVerwijderen.Enabled = False
        cmdVertalingBewerken.Enabled = False
        cmdSymbolen.Enabled = True
    End Sub

    Private Sub cmdVertalingBewerken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVertalingBewerken.Click
        ' deze functie gaat sterk op de functie voor het bewerken van de te vertalen woorden
        ' deze laad op alwaar nodig ook het bewerkingen dialoogvenster
        Try
            ' Both a translation and its word must be selected; otherwise no dialog opens.
            If lbxVertaling.SelectedItem IsNot Nothing And lbxTeOverhorenWoord.SelectedItem IsNot Nothing Then

                ' True marks the text as a translation, where the word edit passes False.
                bewerkeninvoer1 = New bewerkenDialog(True, lbxVertaling.SelectedItem)

                bewerkeninvoer1.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
                bewerkeninvoer1.MaximizeBox = False
                bewerkeninvoer1.MinimizeBox = False
                bewerkeninvoer1.StartPosition = FormStartPosition.CenterScreen
                ' Without a control box, the dialog can only be closed through its own controls.
                bewerkeninvoer1.ControlBox = False
                bewerkeninvoer1.ShowDialog()
            End If
            wijzigingenAangebracht = True
        Catch Err As Exception
            MsgBox("er is een onbekende fout opgetreden..")
        End Try
    End Sub

    Private Sub cmdsymbolen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSymbolen.Click
        ' cmdSymbolen sits under the word box and Button1 under the translation box. The argument,
        ' 0 here and 1 in Button1_Click_1, is the only difference between the two handlers.
        Dim invoerscherm As New frmSymbolen(0)

        invoerscherm.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog

        invoerscherm.MaximizeBox = False
        invoerscherm.MinimizeBox = False
        invoerscherm.StartPosition = FormStartPosition.CenterScreen
        invoerscherm.ControlBox = False
        invoerscherm.ShowDialog()
    End Sub

    Private Sub txtTeOverhorenWoordInvoer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTeOverhorenWoordInvoer.GotFocus
        ' Records that the word box last had focus. The LostFocus handlers are empty, so the value
        ' is kept after focus moves to a symbol button.
        invoer = "links"
    End Sub

    Private Sub txtTeOverhorenWoordInvoer_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTeOverhorenWoordInvoer.LostFocus

    End Sub

    Private Sub txtVertalingInvoer_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVertalingInvoer.GotFocus
        ' Records that the translation box last had focus.
        invoer = "rechts"
    End Sub

    Private Sub txtVertalingInvoer_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVertalingInvoer.LostFocus

    End Sub

    Private Sub FolderBrowserDialog1_HelpRequest(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim invoerscherm As New frmSymbolen(1)

        invoerscherm.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog

        invoerscherm.MaximizeBox = False
        invoerscherm.MinimizeBox = False
        invoerscherm.StartPosition = FormStartPosition.CenterScreen
        invoerscherm.ControlBox = False
        invoerscherm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Enter submits whichever column was typed in last: this box makes cmdVertalingInvoer the
    ''' accept button, and the word box makes cmdTeOverhorenWoordInvoer the accept button.
    ''' </summary>
    Private Sub txtVertalingInvoer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVertalingInvoer.TextChanged
        ' deze procedure zet de invoer knop op de defaulte acceptbutton als er wordt getypt
        Me.AcceptButton = cmdVertalingInvoer
    End Sub

    Private Sub txtTeOverhorenWoordInvoer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTeOverhorenWoordInvoer.TextChanged
        ' deze procedure zet de invoer knop op de defaulte acceptbutton als er wordt getypt
        Me.AcceptButton = cmdTeOverhorenWoordInvoer
    End Sub
End Class
