''' <summary>J12 to J14: the quiz, its end and its settings.</summary>
Public Class OverhorenTests
    Inherits ProgrammaTest

    ''' <summary>
    ''' The quiz form the main window hosts right now. It is read again after actions that replace
    ''' it.
    ''' </summary>
    Private ReadOnly Property Quiz As frmOverhoren
        Get
            Return Hoofd.overhoren
        End Get
    End Property

    ''' <summary>
    ''' Every caller enters words first, so the quiz start always raises the save prompt, answered
    ''' here with No.
    ''' </summary>
    Private Sub Start()
        Antwoord(Klik("No"))
        Hoofd.ToolStripoverhoren.PerformClick()
    End Sub

    ''' <summary>
    ''' Types the current word's first translation, or "fout", and presses check. It returns the
    ''' word asked so later checks can refer to it.
    ''' </summary>
    Private Function Beantwoord(ByVal goed As Boolean) As String
        Dim woord = Quiz.txtTevertalenWoord.Text
        Quiz.txtVertalingUserInput.Text = If(goed, CStr(woordenlijst(woord)(0)), "fout")
        Quiz.cmdNakijken.PerformClick()
        Return woord
    End Function

    ''' <summary>
    ''' Flattens controls into one string so a single comparison covers them. List boxes give their
    ''' items joined by commas; other controls give their text, plus " uit" when disabled. E.g. a
    ''' disabled retry button reads "alleen fouten opnieuw uit".
    ''' </summary>
    Private Shared Function Tekst(ByVal ParamArray controls() As Control) As String
        Return String.Join("|", controls.Select(Function(c) If(TypeOf c Is ListBox,
            String.Join(",", DirectCast(c, ListBox).Items.Cast(Of Object)()), c.Text & If(c.Enabled, "", " uit"))))
    End Function

    ''' <summary>
    ''' kaal has no translation, so the quiz drops it from the list. Only two words are asked: one
    ''' shown and one left to go.
    ''' </summary>
    <Test> Public Sub Overhoren_VraagtElkWoordMetVertalingEenKeerEnKijktNa()
        VoerIn("huis", "house", "home")
        VoerIn("boom", "tree")
        VoerIn("kaal")
        Antwoord(Klik("No"))
        Hoofd.OverhorenToolStripMenuItem.PerformClick()

        Assert.That(Meldingen, [Is].EqualTo({"Wilt u opslaan?"}))
        Assert.That(Quiz.Parent, [Is].SameAs(Hoofd))
        Assert.That(Quiz.Visible And Not Invoer.Visible)
        Assert.That(Hoofd.ToolStrip1.Visible Or Hoofd.NieuwToolStripMenuItem.Visible, [Is].False)
        Assert.That(woordenlijst.ContainsKey("kaal"), [Is].False)
        Assert.That(Quiz.lblTotaal.Text, [Is].EqualTo("woorden te gaan: 1"))

        Dim eerste = Quiz.txtTevertalenWoord.Text
        ' Even padded with spaces and in capitals, the first translation is judged correct,
        ' because setup turns the case option off.
        Quiz.txtVertalingUserInput.Text = " " & UCase(CStr(woordenlijst(eerste)(0))) & " "
        Quiz.cmdNakijken.PerformClick()
        ' After a check, the list box shows all of the word's translations in their stored order.
        Assert.That(Tekst(Quiz.lblGoedofFout, Quiz.lblAantalGoed, Quiz.ListBox1), [Is].EqualTo("goed|aantal goed: 1|" & String.Join(",", CType(woordenlijst(eerste), ArrayList).ToArray())))
        Assert.That(Quiz.cmdVolgendeWoord.Visible And Not Quiz.cmdNakijken.Visible)

        Quiz.cmdVolgendeWoord.PerformClick()
        Dim tweede = Quiz.txtTevertalenWoord.Text
        Assert.That({eerste, tweede}, [Is].EquivalentTo({"huis", "boom"}))
        Assert.That(Quiz.lblTotaal.Text, [Is].EqualTo("woorden te gaan: 0"))
        ' Moving to the next word hides the translation list again.
        Assert.That(Quiz.ListBox1.Visible, [Is].False)

        ' Kept before the last answer, because pressing Stop in the conclusion can dispose and
        ' replace the quiz form that Quiz returns.
        Dim quizScherm = Quiz
        ' Answering the last word opens the conclusion dialog, and this queued action stops the
        ' quiz.
        Antwoord(Met(Of conclusieDialog)(Sub(d) d.cmdStoppen.PerformClick()))
        Beantwoord(False)
        Assert.That(Tekst(quizScherm.lblGoedofFout, quizScherm.lblAantalFout), [Is].EqualTo("fout!|aantal fout: 1"))
    End Sub

    ''' <summary>
    ''' Words in a file without a translation are skipped. Of three entries only huis is asked, and
    ''' none remain.
    ''' </summary>
    <Test> Public Sub Overhoren_LaatWoordenZonderVertalingUitEenBestandWeg()
        Antwoord(Bestand(TijdelijkBestand("%kaal%huis$house%leeg"), "Open"))
        Hoofd.OpenenToolStripMenuItem.PerformClick()
        ' No answer is queued: a list just opened has no changes, so starting the quiz must not
        ' prompt.
        Hoofd.ToolStripoverhoren.PerformClick()

        Assert.That(Quiz.txtTevertalenWoord.Text, [Is].EqualTo("huis"))
        Assert.That(Quiz.lblTotaal.Text, [Is].EqualTo("woorden te gaan: 0"))
    End Sub

    ''' <summary>
    ''' With a 5 % hint setting, "Ho" of House is filled in at the start. With case minded, "house"
    ''' is then wrong, and the list shows House.
    ''' </summary>
    <Test> Public Sub Overhoren_VoorzegtLettersEnLetOpHoofdlettersAlsDatIsIngesteld()
        Hoofd.voorzegPercentage = 5
        woordjes_leren.My.MyProject.Forms.frmInstellingen.CheckHoofdletter.Checked = True
        VoerIn("huis", "House")
        Start()
        Assert.That(Quiz.txtVertalingUserInput.Text, [Is].EqualTo("Ho"))

        Dim quizScherm = Quiz
        Antwoord(Met(Of conclusieDialog)(Sub(d) d.cmdStoppen.PerformClick()))
        Quiz.txtVertalingUserInput.Text = "house"
        Quiz.cmdNakijken.PerformClick()
        Assert.That(Tekst(quizScherm.lblGoedofFout, quizScherm.ListBox1), [Is].EqualTo("fout!|House"))
    End Sub

    ''' <summary>
    ''' The settings dialog first shows interval off and 0 % hints. The stored values then equal the
    ''' chosen indexes, 1 and 10, while the dialog next shows them as "1 s" and "100 %". Its lists
    ''' hold 21 and 11 entries.
    ''' </summary>
    <Test> Public Sub Instellingen_WordenGetoondBewaardEnGebruikt()
        Dim stand As String = Nothing
        Antwoord(Met(Of frmInstellingen)(Sub(f)
                                              stand = Tekst(f.DomainUpDown1, f.DomainUpDown2)
                                              f.DomainUpDown1.SelectedIndex = 1
                                              f.DomainUpDown2.SelectedIndex = 10
                                              f.CheckHoofdletter.Checked = True
                                              ' Closing the dialog is enough for the choices to
                                              ' apply; no OK button is pressed.
                                              f.Close()
                                          End Sub))
        Hoofd.InstellingenToolStripMenuItem.PerformClick()
        Assert.That(stand, [Is].EqualTo("uit|0 %"))
        Assert.That({Hoofd.interval, Hoofd.voorzegPercentage}, [Is].EqualTo({1, 10}))

        Antwoord(Met(Of frmInstellingen)(Sub(f)
                                              stand = Tekst(f.DomainUpDown1, f.DomainUpDown2) & "|" & f.DomainUpDown1.Items.Count & "|" & f.DomainUpDown2.Items.Count
                                              f.Close()
                                          End Sub))
        Hoofd.InstellingenToolStripMenuItem.PerformClick()
        Assert.That(stand, [Is].EqualTo("1 s|100 %|21|11"))

        ' The quiz fills in the whole translation, minds case and moves on after one second.
        VoerIn("huis", "House")
        VoerIn("boom", "Tree")
        Start()
        Dim eerste = Quiz.txtTevertalenWoord.Text
        ' At the top hint setting the whole first translation is filled in.
        Assert.That(Quiz.txtVertalingUserInput.Text, [Is].EqualTo(woordenlijst(eerste)(0)))
        Quiz.txtVertalingUserInput.Text = LCase(Quiz.txtVertalingUserInput.Text)
        Quiz.cmdNakijken.PerformClick()
        Assert.That(Quiz.lblGoedofFout.Text, [Is].EqualTo("fout!"))
        ' Wacht keeps pumping messages so the quiz timer can fire while the test waits; 1.5 s
        ' leaves margin over the one-second interval.
        Wacht(1500)
        Assert.That(Quiz.txtTevertalenWoord.Text, [Is].Not.EqualTo(eerste).And.Not.Empty)
        Assert.That(Quiz.cmdNakijken.Visible)
    End Sub

    ''' <summary>
    ''' Three words with one answered wrong. The conclusion then offers the mistakes alone, which
    ''' starts a new quiz form with only that word; the next conclusion's retry-all asks all three
    ''' again.
    ''' </summary>
    <Test> Public Sub Conclusie_NaHetLaatsteWoord_AlleenDeFoutenEnDaarnaAllesOpnieuw()
        VoerIn("huis", "house")
        VoerIn("boom", "tree")
        VoerIn("kat", "cat")
        Start()
        Dim fout = Beantwoord(False)
        ' After two words and two moves on, the third word is showing.
        Quiz.cmdVolgendeWoord.PerformClick()
        Beantwoord(True)
        Quiz.cmdVolgendeWoord.PerformClick()
        Dim stand As String = Nothing
        Antwoord(Met(Of conclusieDialog)(Sub(d)
                                              stand = Tekst(d.lblAantalGoed, d.lblAantalFout, d.lbxFouten, d.cmdFoutenOpnieuw)
                                              d.cmdFoutenOpnieuw.PerformClick()
                                          End Sub))
        Dim eersteQuiz = Quiz
        ' Answering the third word ends the round and opens the conclusion that the queued action
        ' answers.
        Beantwoord(True)

        Assert.That(stand, [Is].EqualTo("aantal goed: 2|aantal fout: 1|" & fout & "|alleen fouten opnieuw"))
        Assert.That(Quiz, [Is].Not.SameAs(eersteQuiz))
        Assert.That(Quiz.Visible And Quiz.Parent Is Hoofd)
        Assert.That(Quiz.txtTevertalenWoord.Text, [Is].EqualTo(fout))
        Assert.That(Quiz.lblTotaal.Text, [Is].EqualTo("woorden te gaan: 0"))

        Antwoord(Met(Of conclusieDialog)(Sub(d) d.cmdOpnieuw.PerformClick()))
        ' Answering the one retried word ends that round too. Retry-all then restarts from the
        ' full list, so two words remain once the first is shown.
        Beantwoord(True)
        Assert.That(Quiz.lblTotaal.Text, [Is].EqualTo("woorden te gaan: 2"))
        Assert.That(Quiz.Visible And Quiz.Parent Is Hoofd)
    End Sub

    ''' <summary>
    ''' Stopping mid-quiz still shows the conclusion with the counts so far. With no mistakes, the
    ''' retry-mistakes list is empty and its button disabled. Stopping then disposes the quiz form
    ''' and brings back the input screen, toolbar and quiz menu.
    ''' </summary>
    <Test> Public Sub Conclusie_StoppenTijdensHetOverhorenToontDeStandEnGaatTerugNaarHetInvoerscherm()
        VoerIn("huis", "house")
        VoerIn("boom", "tree")
        Start()
        Beantwoord(True)
        Dim stand As String = Nothing
        Antwoord(Met(Of conclusieDialog)(Sub(d)
                                              stand = Tekst(d.lblAantalGoed, d.lblAantalFout, d.lbxFouten, d.cmdFoutenOpnieuw)
                                              d.cmdStoppen.PerformClick()
                                          End Sub))
        Dim quizScherm = Quiz
        Quiz.cmdStoppen.PerformClick()

        Assert.That(stand, [Is].EqualTo("aantal goed: 1|aantal fout: 0||alleen fouten opnieuw uit"))
        Assert.That(quizScherm.IsDisposed)
        Assert.That(Invoer.Visible And Hoofd.ToolStrip1.Visible And Hoofd.NieuwToolStripMenuItem.Visible)
        Assert.That(Hoofd.OverhorenToolStripMenuItem.Enabled)
    End Sub
End Class
