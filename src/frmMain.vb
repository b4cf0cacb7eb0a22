''' <summary>
''' Holds the word list woordenlijst, which maps each word to an ArrayList of its translations, and
''' hosts two borderless child forms inside this window: frmInvoer for editing and frmOverhoren for
''' quizzing. Opening a file runs nieuw to reset state, then vanuitBestandInvoeren to parse the text
''' into woordenlijst, then schrijfInvoer to fill the editor's list. Saving goes the other way
''' through maakString. The flag wijzigingenAangebracht and the path currentfile decide, through
''' opslaanJaNeeCancel, whether New, Open and closing first ask to save; starting a quiz asks in its
''' own way in overhorenstart. Menu and toolbar items are enabled, disabled or hidden as the window
''' switches between editing and quizzing.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Path of the file last opened or saved; the empty string means none yet, which makes Save
    ''' fall back to Save As and keeps the Save menu item disabled after a quiz.
    ''' </summary>
    Dim currentfile As String = ""
    Public overhoren As frmOverhoren
    Public invoer As frmInvoer
    Public interval As Integer = 5
    Public voorzegPercentage As Integer

    ''' <summary>
    ''' Serialises the given words as one string: each word is preceded by % and each of its
    ''' translations by $, so a word huis with translations house and home becomes %huis$house$home.
    ''' A word whose lookup in woordenlijst gives Nothing is written without any $ part, and an
    ''' empty collection gives the empty string.
    ''' </summary>
    Private Function maakString(ByVal gevraagd As Collections.ICollection) As String
        'blz20
        Dim woordoverzicht As New ArrayList			'overzicht
        Dim vertalingen As ArrayList				'de vertalingen behorende bij het woord

        maakString = ""
        'locale variable verdeeld in uitleg en vertaling
        For Each tekst As String In gevraagd

            'vertalingen ophalen = value van het woord in overzicht 
            vertalingen = woordenlijst(tekst)

            'als het woord in overzicht dan oorspronkelijke opslaan
            maakString &= "%" & tekst
            If Not vertalingen Is Nothing Then
                'aan stringstring toevoegen de bijbehorende values
                For Each woord As String In vertalingen
                    maakString &= "$" & woord
                Next
            End If
        Next
    End Function
    ''' <summary>
    ''' Reverses maakString and adds the result to woordenlijst. Splitting %huis$house$home on %
    ''' gives an empty first piece and huis$house$home; the empty piece is dropped by the check on
    ''' woordenInvoer(0), and splitting the second piece on $ yields the key huis with translations
    ''' house and home.
    ''' </summary>
    Private Sub vanuitBestandInvoeren(ByVal uitBestand As String)
        'blz20 aangepast
        'de Values
        Dim woordenInvoer() As String

        'alle woordenparen
        Dim lezing() As String

        'het geheel wordt verdeeld en als array opgeslagen
        lezing = Split(uitBestand, "%")
        For Each woordPaar As String In lezing
            'woordParen wordt verdeeld in woordenInvoer en opgeslagen als Array
            woordenInvoer = Split(woordPaar, "$")
            ' A new list for every word, so no two words share a translation list; a word without
            ' any $ gets an empty list.
            Dim teOverhoren As New ArrayList
			'plaatsen woordenlijst
			If woordenInvoer.Length > 1 Then
                For I As Integer = 1 To woordenInvoer.Length - 1
                    teOverhoren.Add(woordenInvoer(I))
                Next
            End If
            ' Uses Add rather than replacing entries, so the list is expected to be empty
            ' beforehand, which openen ensures by calling nieuw first.
            If woordenInvoer(0) <> "" Then woordenlijst.Add(woordenInvoer(0), teOverhoren)
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the editor's list box from the keys of woordenlijst and switches on the edit,
    ''' delete and quiz controls regardless of the count; openen switches them off again when the
    ''' list turns out empty.
    ''' </summary>
    Private Sub schrijfInvoer()
        Dim labels As ICollection
        Dim tekst As String

        labels = woordenlijst.Keys

        invoer.lbxTeOverhorenWoord.Items.Clear()

        For Each tekst In labels
            invoer.lbxTeOverhorenWoord.Items.Add(tekst)
        Next

        ' Selects the last word; with no items this sets -1, meaning no selection.
        invoer.lbxTeOverhorenWoord.SelectedIndex = invoer.lbxTeOverhorenWoord.Items.Count - 1

        invoer.cmdTeOverhorenWoordBewerken.Enabled = True
        invoer.cmdTeOverhorenWoordVerwijderen.Enabled = True

        OverhorenToolStripMenuItem.Enabled = True
        ToolStripoverhoren.Enabled = True

        invoer.refresher()
    End Sub
    ''' <summary>
    ''' Overwrites currentfile with the whole list. An exception jumps to the Catch before the
    ''' changes flag is reset, so a failed write leaves the changes marked; with no path nothing is
    ''' written, yet the flag is still cleared.
    ''' </summary>
    Private Sub opslaan()
        Dim sw As IO.StreamWriter

        Try
            ' An empty list is written too, so deleting every word and saving empties the file.
            If currentfile <> "" Then
                sw = IO.File.CreateText(currentfile)
                sw.Write(maakString(woordenlijst.Keys))
                sw.Close()
            End If
            wijzigingenAangebracht = False
        Catch
            MsgBox("Er is helaas een onbekende fout opgetreden, probeer het opnieuw of waarschuw de systeembeheerder..")
        End Try
    End Sub
    ''' <summary>
    ''' Asks for a target path, remembers it as currentfile and writes the given words there, after
    ''' which plain Save is enabled.
    ''' </summary>
    Sub opslaanals(ByVal gevraagd As Collections.ICollection)
        Dim strBestand As New SaveFileDialog
        Dim sw As IO.StreamWriter

        Try
            strBestand.InitialDirectory = "c:\"
            If strBestand.ShowDialog = Windows.Forms.DialogResult.OK Then
                currentfile = strBestand.FileName
                sw = IO.File.CreateText(currentfile)
                sw.Write(maakString(gevraagd))
                sw.Close()
                OpslaanToolStripMenuItem.Enabled = True
                ' Cancelling the dialog saves nothing, so the changes stay marked.
                wijzigingenAangebracht = False
            End If
        Catch
            MsgBox("Er is helaas een onbekende fout opgetreden, probeer het opnieuw of waarschuw de systeembeheerder..")
        End Try
    End Sub
    ''' <summary>
    ''' Resets to an empty, unsaved list: clears the path, disables the save and quiz items and
    ''' replaces the editor form with a new one.
    ''' </summary>
    Private Sub nieuw()
        'blz20 

        'wijzigingen voor onderdelen}

        'eerst wissen
        currentfile = ""
        OpslaanToolStripMenuItem.Enabled = False
        OpslaanAlsToolStripMenuItem.Enabled = False
        OverhorenToolStripMenuItem.Enabled = False
        ToolStripoverhoren.Enabled = False

        wijzigingenAangebracht = False

        ' The old editor is closed before the list is cleared. Its replacement needs TopLevel set
        ' to False before it can be added to this form's Controls.
        Me.invoer.Close()
        woordenlijst.Clear()

        'invoer form nieuw aanmaken
		invoer = Nothing
        invoer = New frmInvoer
		invoer.TopLevel = False
		invoer.FormBorderStyle = Windows.Forms.FormBorderStyle.None
		Me.Controls.Add(invoer)

		invoer.Show()
		' Puts the child form at the back of the z-order, so the window's other controls are drawn
		' over it.
		invoer.SendToBack()
    End Sub
    '----------------------------------------------------------menuitems----------------------------------------------------------
    Private Sub NieuwToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NieuwToolStripMenuItem1.Click
        ' Stops when the user cancels, or when the user chose to save and the save did not happen.
        If opslaanJaNeeCancel() Then Exit Sub
        nieuw()
    End Sub
    ''' <summary>
    ''' True when the user chose Cancel, or chose Yes and the changes were not saved; the caller
    ''' then stops.
    ''' </summary>
    Private Function opslaanJaNeeCancel() As Boolean
        ' The function returns its default False, letting the caller go on, when the list is
        ' empty, nothing has changed, or the user chose No.
        Dim dr As DialogResult

        'vragen als woorden en wijzigingen
        If woordenlijst.Keys.Count > 0 And wijzigingenAangebracht Then
            'vragen om op te slaan
            dr = MessageBox.Show("Wilt u opslaan?", "opslaan", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If dr = DialogResult.Yes Then
                'opslaan
                If currentfile = "" Then
                    'opslaan als
                    opslaanals(woordenlijst.Keys)
                Else
                    'opslaan
                    opslaan()
                End If
                ' Stays True when Save As was cancelled or writing failed, since both leave the
                ' changes flag set.
                opslaanJaNeeCancel = wijzigingenAangebracht
            ElseIf dr = DialogResult.No Then
                'gewoon hoepsika
            ElseIf dr = DialogResult.Cancel Then
                'cancelen
                opslaanJaNeeCancel = True
            End If
        End If
    End Function
    ''' <summary>
    ''' Choosing Cancel sets e.Cancel, which keeps the window open, and so does Yes when nothing was
    ''' saved. No lets it close.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = opslaanJaNeeCancel()
    End Sub
    ''' <summary>
    ''' Embeds the editor form at start-up and keeps the save and quiz items disabled until a list
    ''' is created or opened.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolStripoverhoren.Enabled = False

        'invoer form nieuw aanmaken
        invoer = New frmInvoer
        invoer.TopLevel = False
        invoer.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Controls.Add(invoer)

        OpslaanToolStripMenuItem.Enabled = False
        OverhorenToolStripMenuItem.Enabled = False
    End Sub
    Private Sub OpslaanAlsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpslaanAlsToolStripMenuItem.Click
        opslaanals(woordenlijst.Keys)
    End Sub
    Private Sub OpenenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenenToolStripMenuItem.Click
        openen()
    End Sub
    Public Sub openen()
        Dim strBestand As New OpenFileDialog
        Dim sr As IO.StreamReader

        ' The user is asked about unsaved changes before the open dialog appears, while the old
        ' list still exists; Cancel stops here.
        If opslaanJaNeeCancel() Then Exit Sub
        ' The unsaved-changes question is handled first, so opening a file never silently discards
        ' edits.
        strBestand.InitialDirectory = "c:\"
        'open dialog
        If strBestand.ShowDialog = Windows.Forms.DialogResult.OK Then
            'en openen + dialog openen
            nieuw()
            ' Set after nieuw, because nieuw clears currentfile.
            currentfile = strBestand.FileName
            sr = IO.File.OpenText(currentfile)
            vanuitBestandInvoeren(sr.ReadToEnd())

            schrijfInvoer()
            sr.Close()

            OpslaanAlsToolStripMenuItem.Enabled = True
            OpslaanToolStripMenuItem.Enabled = True

            ' An empty file yields no words, so the controls that schrijfInvoer enabled are
            ' switched off again.
            If woordenlijst.Keys.Count <= 0 Then
                invoer.cmdTeOverhorenWoordVerwijderen.Enabled = False
                invoer.cmdTeOverhorenWoordBewerken.Enabled = False

                OverhorenToolStripMenuItem.Enabled = False
                ToolStripoverhoren.Enabled = False
            End If
        End If
    End Sub
    Private Sub OpslaanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpslaanToolStripMenuItem.Click
        opslaan()
    End Sub
    ''' <summary>
    ''' Hides the editor and embeds a new quiz form built from all keys, hiding the New menu item
    ''' and the toolbar for the duration of the quiz.
    ''' </summary>
    Private Sub overhorenShow()
        invoer.Hide()
        overhoren = New frmOverhoren(woordenlijst.Keys)
        overhoren.TopLevel = False
        overhoren.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Controls.Add(overhoren)
        overhoren.Show()
        overhoren.SendToBack()
        NieuwToolStripMenuItem.Visible = False
        ToolStrip1.Visible = False
    End Sub
    Private Sub OverhorenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OverhorenToolStripMenuItem.Click
        overhorenstart()
    End Sub
    ''' <summary>
    ''' Unlike opslaanJaNeeCancel, this asks whenever there are changes, even with an empty list.
    ''' After Yes it goes on to the quiz whether or not the save succeeded, and Cancel stays in the
    ''' editor.
    ''' </summary>
    Sub overhorenstart()
        Dim dr As DialogResult

        'vragen som het is noodzakelijk
        If wijzigingenAangebracht Then
            dr = MessageBox.Show("Wilt u opslaan?", "opslaan", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If dr = DialogResult.Yes Then
                'opslaan, als nog geen bestand dan opslaan als
                If currentfile = "" Then
                    opslaanals(woordenlijst.Keys)
                Else
                    opslaan()
                End If
                invoer.Hide()
                overhorenShow()
            ElseIf dr = DialogResult.No Then
                invoer.Hide()
                overhorenShow()
            ElseIf dr = DialogResult.Cancel Then
                'neenneen, we slaan niks op, gewoon over gaan poepen
            End If
        Else
            'geen wijzingen, dan direct overhoren
            overhorenShow()
        End If
    End Sub

    '----------------------------------------------------------verwisselenItem----------------------------------------------

    Sub stoppenMetOverHoren()
        ' Closes the quiz, re-embeds the hidden editor and restores the menu and toolbar; Save is
        ' enabled only when currentfile names a file.
        overhoren.Close()

        invoer.TopLevel = False
        invoer.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Controls.Add(invoer)

        invoer.Show()
        invoer.SendToBack()
        NieuwToolStripMenuItem.Visible = True
        ToolStrip1.Visible = True
        OverhorenToolStripMenuItem.Enabled = True
        If currentfile <> "" Then
            OpslaanToolStripMenuItem.Enabled = True
        Else
            OpslaanToolStripMenuItem.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Restarts the quiz over all words by replacing the current quiz form with a new one.
    ''' </summary>
    Sub opnieuwOverhoren()
        overhoren.Close()
        overhoren = Nothing
        overhoren = New frmOverhoren(woordenlijst.Keys)
        overhoren.TopLevel = False
        overhoren.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Controls.Add(overhoren)
        overhoren.Show()
        overhoren.SendToBack()
    End Sub
    ''' <summary>
    ''' Same replacement as opnieuwOverhoren, but the new quiz is built only from the words passed
    ''' in gemaakteFouten.
    ''' </summary>
    Sub alleenFoutenOpnieuw(ByVal gemaakteFouten As ArrayList)
        overhoren.Close()
        overhoren = Nothing
        overhoren = New frmOverhoren(gemaakteFouten)
        overhoren.TopLevel = False
        overhoren.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Controls.Add(overhoren)
        overhoren.Show()
        overhoren.SendToBack()
    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub
    Private Sub InstellingenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstellingenToolStripMenuItem.Click
        frmInstellingen.ShowDialog()
    End Sub
    Private Sub AfdrukkenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfdrukkenToolStripMenuItem.Click
        printen.afdrukken(woordenlijst.Keys)
    End Sub
    '----------------------------------------------------------toolstripbuttons----------------------------------------------

    Private Sub toolStripNieuw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolStripNieuw.Click
        If opslaanJaNeeCancel() Then Exit Sub
        nieuw()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        openen()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        printen.afdrukken(woordenlijst.Keys)
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Saves in place when a path is known; otherwise it asks for one through Save As.
        If currentfile <> "" Then
            opslaan()
        Else
            opslaanals(woordenlijst.Keys)
        End If
    End Sub

    Private Sub ToolStripoverhoren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripoverhoren.Click
        overhorenstart()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("www.calrenex.com")
    End Sub
End Class
