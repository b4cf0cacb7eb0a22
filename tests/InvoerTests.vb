''' <summary>J2 to J8: a new list, entering, editing and deleting words and translations.</summary>
Public Class InvoerTests
    Inherits ProgrammaTest

    ''' <summary>
    ''' Both nieuw paths ask to save while there are changes. Cancel keeps the list; No clears it
    ''' and shows an empty input screen inside the main window.
    ''' </summary>
    <Test> Public Sub Nieuw_VraagtOmOpTeSlaanEnToontEenLeegInvoerscherm()
        VoerIn("huis", "house")
        Antwoord(Klik("Cancel"))
        Hoofd.toolStripNieuw.PerformClick()
        Assert.That(woordenlijst.Count, [Is].EqualTo(1), "Cancel keeps the list")
        Antwoord(Klik("No"))
        Hoofd.NieuwToolStripMenuItem1.PerformClick()

        Assert.That(Meldingen, [Is].EqualTo({"Wilt u opslaan?", "Wilt u opslaan?"}))
        Assert.That(woordenlijst.Count, [Is].EqualTo(0))
        Assert.That(Invoer.lbxTeOverhorenWoord.Items, [Is].Empty)
        ' The input screen must be hosted in the main window, not shown on its own.
        Assert.That(Invoer.Parent, [Is].SameAs(Hoofd))
        Assert.That(Invoer.Visible)

        ' Without changes the toolbar's nieuw asks nothing.
        Dim oud = Invoer
        ' No answer is queued here, so any prompt would be recorded as unexpected. Nieuw must
        ' replace the input form with a new instance and dispose the old one.
        Hoofd.toolStripNieuw.PerformClick()
        Assert.That(Invoer, [Is].Not.SameAs(oud))
        Assert.That(oud.IsDisposed)
    End Sub

    ''' <summary>
    ''' Entering a word adds it as a key, lists and selects it, and clears the box. It also enables
    ''' edit and delete and marks the list as changed.
    ''' </summary>
    <Test> Public Sub WoordInvoeren()
        Invoer.txtTeOverhorenWoordInvoer.Text = "huis"
        ' The form's AcceptButton is this button, so pressing Enter enters the word the same way.
        Assert.That(Invoer.AcceptButton, [Is].SameAs(Invoer.cmdTeOverhorenWoordInvoer), "Enter enters the word")
        Invoer.cmdTeOverhorenWoordInvoer.PerformClick()

        Assert.That(woordenlijst.ContainsKey("huis"))
        Assert.That(Invoer.lbxTeOverhorenWoord.Items, [Is].EqualTo({"huis"}))
        Assert.That(Invoer.lbxTeOverhorenWoord.SelectedItem, [Is].EqualTo("huis"))
        Assert.That(Invoer.txtTeOverhorenWoordInvoer.Text, [Is].Empty)
        Assert.That(Invoer.cmdTeOverhorenWoordBewerken.Enabled And Invoer.cmdTeOverhorenWoordVerwijderen.Enabled)
        Assert.That(wijzigingenAangebracht)
    End Sub

    ''' <summary>
    ''' Four inputs are refused in turn: empty, $, % (the last two share one message) and a word
    ''' already present. Each refusal is a message box answered with OK.
    ''' </summary>
    <Test> Public Sub WoordInvoeren_WeigertLeegDollarProcentEnEenBestaandWoord()
        VoerIn("huis")
        ' The flag is reset after the one valid word, so the final check proves that no refused
        ' input counts as a change.
        wijzigingenAangebracht = False
        ' One OK is queued per refused input; the poller answers the message boxes in the order
        ' they open.
        Antwoord(Klik("OK"), Klik("OK"), Klik("OK"), Klik("OK"))
        For Each fout In {"", "$", "%", "huis"}
            VoerIn(fout)
        Next

        Assert.That(Meldingen, [Is].EqualTo({"u heeft niets ingevoerd!", "u mag geen % of $ teken gebruiken!",
            "u mag geen % of $ teken gebruiken!", "Dit te vertalen woord bestaat al, u moet een orgineel woord invoeren.."}))
        Assert.That(Invoer.lbxTeOverhorenWoord.Items, [Is].EqualTo({"huis"}))
        Assert.That(woordenlijst.Count, [Is].EqualTo(1))
        Assert.That(wijzigingenAangebracht, [Is].False)
    End Sub

    ''' <summary>
    ''' Translations keep their entry order and the last one entered is selected. One translation is
    ''' enough to enable quizzing from both the menu and the toolbar.
    ''' </summary>
    <Test> Public Sub VertalingInvoeren()
        VoerIn("huis", "house", "home")

        Assert.That(woordenlijst("huis"), [Is].EqualTo({"house", "home"}))
        Assert.That(Invoer.lbxVertaling.Items, [Is].EqualTo({"house", "home"}))
        Assert.That(Invoer.lbxVertaling.SelectedItem, [Is].EqualTo("home"))
        Assert.That(Invoer.txtVertalingInvoer.Text, [Is].Empty)
        Assert.That(Hoofd.OverhorenToolStripMenuItem.Enabled And Hoofd.ToolStripoverhoren.Enabled)
    End Sub

    ''' <summary>
    ''' A translation typed while no word exists is refused. For huis, an empty and a % translation
    ''' are refused too, so huis ends with no translations.
    ''' </summary>
    <Test> Public Sub VertalingInvoeren_WeigertLeegProcentEnZonderGeselecteerdWoord()
        Antwoord(Klik("OK"), Klik("OK"), Klik("OK"))
        Invoer.txtVertalingInvoer.Text = "house"
        Invoer.cmdVertalingInvoer.PerformClick()
        VoerIn("huis", "", "%")

        Assert.That(Meldingen, [Is].EqualTo({"er is geen te vertalen woord geselecteerd", "u heeft niets ingevoerd!",
            "u mag geen % of $ teken gebruiken!"}))
        ' A word entered without translations holds Nothing as its value. A word read from a file
        ' without translations holds an empty list instead.
        Assert.That(woordenlijst("huis"), [Is].Null)
        Assert.That(Invoer.lbxVertaling.Items, [Is].Empty)
    End Sub

    ''' <summary>
    ''' Renaming moves the translation list to the new key and removes the old key. The renamed
    ''' entry is listed after boom, is selected, and its translations are shown.
    ''' </summary>
    <Test> Public Sub WoordBewerken_HoudtDeVertalingen()
        VoerIn("huis", "house", "home")
        VoerIn("boom", "tree")
        Invoer.lbxTeOverhorenWoord.SelectedItem = "huis"
        ' Met casts the open dialog to bewerkenDialog, so the action can fill its text box and
        ' press OK.
        Antwoord(Met(Of bewerkenDialog)(Sub(d)
                                             d.TextBox1.Text = "woning"
                                             d.cmdOK.PerformClick()
                                         End Sub))
        Invoer.cmdTeOverhorenWoordBewerken.PerformClick()

        Assert.That(woordenlijst.ContainsKey("huis"), [Is].False)
        Assert.That(woordenlijst("woning"), [Is].EqualTo({"house", "home"}))
        Assert.That(Invoer.lbxTeOverhorenWoord.Items, [Is].EqualTo({"boom", "woning"}))
        Assert.That(Invoer.lbxTeOverhorenWoord.SelectedItem, [Is].EqualTo("woning"))
        Assert.That(Invoer.lbxVertaling.Items, [Is].EqualTo({"house", "home"}))
    End Sub

    ''' <summary>
    ''' Renaming to an existing word is refused twice. The first rename targets kaal, the second
    ''' huis, and neither may lose a word or its translations.
    ''' </summary>
    <Test> Public Sub WoordBewerken_NaarEenBestaandWoordGeeftEenMeldingEnVerliestNiets()
        VoerIn("huis", "house")
        VoerIn("boom", "tree")
        VoerIn("kaal")
        Antwoord(Met(Of bewerkenDialog)(Sub(d)
                                             d.TextBox1.Text = "boom"
                                             d.cmdOK.PerformClick()
                                         End Sub), Klik("OK"))
        ' No word was selected on purpose, so this edit applies to kaal, which entering left
        ' selected.
        Invoer.cmdTeOverhorenWoordBewerken.PerformClick()
        Invoer.lbxTeOverhorenWoord.SelectedItem = "huis"
        Antwoord(Met(Of bewerkenDialog)(Sub(d)
                                             d.TextBox1.Text = "boom"
                                             d.cmdOK.PerformClick()
                                         End Sub), Klik("OK"))
        Invoer.cmdTeOverhorenWoordBewerken.PerformClick()

        Assert.That(Meldingen, [Is].EqualTo({"dit te vertalen woord bestaat al..", "dit te vertalen woord bestaat al.."}))
        Assert.That(woordenlijst("huis"), [Is].EqualTo({"house"}))
        Assert.That(woordenlijst("boom"), [Is].EqualTo({"tree"}))
        Assert.That(woordenlijst.ContainsKey("kaal"))
        Assert.That(Invoer.lbxTeOverhorenWoord.Items, [Is].EquivalentTo({"huis", "boom", "kaal"}))
    End Sub

    ''' <summary>
    ''' Editing a translation removes the old text and adds the new one at the end. So dwelling
    ''' comes after home rather than taking the place of house.
    ''' </summary>
    <Test> Public Sub VertalingBewerken()
        VoerIn("huis", "house", "home")
        Invoer.lbxVertaling.SelectedItem = "house"
        Antwoord(Met(Of bewerkenDialog)(Sub(d)
                                             d.TextBox1.Text = "dwelling"
                                             d.cmdOK.PerformClick()
                                         End Sub))
        Invoer.cmdVertalingBewerken.PerformClick()

        Assert.That(woordenlijst("huis"), [Is].EqualTo({"home", "dwelling"}))
        Assert.That(Invoer.lbxVertaling.Items, [Is].EqualTo({"home", "dwelling"}))
    End Sub

    ''' <summary>
    ''' Each delete selects the previous row, so repeated clicks can empty the list without
    ''' selecting anything by hand.
    ''' </summary>
    <Test> Public Sub Verwijderen_SelecteertDeVorigeRijEnZetDeKnoppenUit()
        VoerIn("a", "1")
        VoerIn("b", "2", "3")
        VoerIn("c")

        ' c is selected as the last word entered; deleting it selects b.
        Invoer.cmdTeOverhorenWoordVerwijderen.PerformClick()
        Assert.That(woordenlijst.ContainsKey("c"), [Is].False)
        Assert.That(Invoer.lbxTeOverhorenWoord.SelectedItem, [Is].EqualTo("b"))

        ' b's selected translation is 3, the last one entered; deleting it selects 2.
        Invoer.cmdVertalingVerwijderen.PerformClick()
        Assert.That(woordenlijst("b"), [Is].EqualTo({"2"}))
        Assert.That(Invoer.lbxVertaling.SelectedItem, [Is].EqualTo("2"))
        ' The flag is reset so the next check proves that removing the final translation sets it
        ' by itself.
        wijzigingenAangebracht = False
        Invoer.cmdVertalingVerwijderen.PerformClick()
        ' With its last translation gone, b holds Nothing, like a word that never had one.
        ' Quizzing stays enabled because a still has a translation.
        Assert.That(woordenlijst("b"), [Is].Null)
        Assert.That(Hoofd.OverhorenToolStripMenuItem.Enabled And Hoofd.ToolStripoverhoren.Enabled, "a still has a translation")
        Assert.That(wijzigingenAangebracht, "removing the last translation is a change")
        Assert.That(Invoer.cmdVertalingVerwijderen.Enabled Or Invoer.cmdVertalingBewerken.Enabled, [Is].False)

        ' After c went, b is selected; deleting it moves the selection to a, and deleting a
        ' empties everything.
        Invoer.cmdTeOverhorenWoordVerwijderen.PerformClick()
        Assert.That(Invoer.lbxTeOverhorenWoord.SelectedItem, [Is].EqualTo("a"))
        Invoer.cmdTeOverhorenWoordVerwijderen.PerformClick()
        Assert.That(woordenlijst.Count, [Is].EqualTo(0))
        Assert.That(Invoer.lbxTeOverhorenWoord.Items, [Is].Empty)
        Assert.That(Invoer.cmdTeOverhorenWoordVerwijderen.Enabled Or Invoer.cmdTeOverhorenWoordBewerken.Enabled, [Is].False)
        Assert.That(Hoofd.OverhorenToolStripMenuItem.Enabled Or Hoofd.ToolStripoverhoren.Enabled, [Is].False)
    End Sub

    ''' <summary>
    ''' Each symbol button opens a modal dialog with letter buttons. The clicked letter ends up
    ''' after the existing text of the box that opened it.
    ''' </summary>
    <Test> Public Sub Symbolen_VoegenDeLetterToeAanHetJuisteVak()
        Invoer.txtTeOverhorenWoordInvoer.Text = "caf"
        Antwoord(Klik("é"))
        Invoer.cmdSymbolen.PerformClick()
        Assert.That(Invoer.txtTeOverhorenWoordInvoer.Text, [Is].EqualTo("café"))

        Invoer.cmdTeOverhorenWoordInvoer.PerformClick()
        Invoer.txtVertalingInvoer.Text = "caf"
        Antwoord(Klik("è"))
        ' This button opens the symbols for the translation box, not the word box.
        Invoer.Button1.PerformClick()
        Assert.That(Invoer.txtVertalingInvoer.Text, [Is].EqualTo("cafè"))
        Invoer.cmdVertalingInvoer.PerformClick()

        Dim woordTekst As String = Nothing, vertalingTekst As String = Nothing
        ' The symbol dialog opened inside the edit dialog is answered by the next queued action.
        ' This works because each action is posted, and a later poller tick finds the nested
        ' dialog. Cancel then leaves the word unchanged.
        Antwoord(Met(Of bewerkenDialog)(Sub(d)
                                             d.Button1.PerformClick()
                                             woordTekst = d.TextBox1.Text
                                             d.cmdCancel.PerformClick()
                                         End Sub), Klik("ï"))
        Invoer.cmdTeOverhorenWoordBewerken.PerformClick()
        Antwoord(Met(Of bewerkenDialog)(Sub(d)
                                             d.Button1.PerformClick()
                                             vertalingTekst = d.TextBox1.Text
                                             d.cmdCancel.PerformClick()
                                         End Sub), Klik("ô"))
        Invoer.cmdVertalingBewerken.PerformClick()
        ' The edit dialogs start with the current word or translation, so the letter lands after
        ' café and cafè.
        Assert.That(woordTekst, [Is].EqualTo("caféï"))
        Assert.That(vertalingTekst, [Is].EqualTo("cafèô"))

        ' The entered words are unsaved, so starting the quiz prompts; No goes on without saving.
        Antwoord(Klik("No"))
        Hoofd.ToolStripoverhoren.PerformClick()
        Hoofd.overhoren.txtVertalingUserInput.Text = "caf"
        Antwoord(Klik("ü"))
        Hoofd.overhoren.Button1.PerformClick()
        Assert.That(Hoofd.overhoren.txtVertalingUserInput.Text, [Is].EqualTo("cafü"))
    End Sub
End Class
