''' <summary>
''' Quizzes the user on a set of words: each word is shown in random order, the user types a
''' translation, and a check compares it with every translation stored for that word in
''' woordenlijst. Load drops words without translations and shows the first word. After that, clicks
''' alternate between cmdNakijken, which scores the answer, and cmdVolgendeWoord or Timer1, which
''' show the next word. The counters and the list of wrong words are fields shared by these
''' handlers, and they are handed to conclusieDialog after the last check or on stopping.
''' </summary>
Public Class frmOverhoren

    Dim gevraagdeWoord As String = ""
    Dim aantalgoed As Integer = 0
    Dim aantalfout As Integer = 0
    ''' <summary>
    ''' Set by overhoren once the last word has been shown, so the next check ends the quiz instead
    ''' of offering another word.
    ''' </summary>
    Dim eindebereikt As Boolean = False
    ''' <summary>
    ''' Collects each word answered wrongly, in the order asked, for the conclusion dialog.
    ''' </summary>
    Dim foutenGevraagdeWoorden As New ArrayList
    ''' <summary>
    ''' Words to ask, given by the caller and used as keys into woordenlijst.
    ''' </summary>
    Dim teoverhorenwoorden As ICollection


    Sub New(ByVal teOverHorenWoorden As ICollection)
        InitializeComponent()
        Me.teoverhorenwoorden = teOverHorenWoorden
    End Sub

    Private Sub verwijderZonderVertaling()
        ' Copies the words first, so the removal loop walks a separate list.
        Dim werktijdelijk As New ArrayList
        For Each woord As String In Me.teoverhorenwoorden
            werktijdelijk.Add(woord)
        Next
        'als ze niet schudden voor verwijderen verwijderd er regelmatig
        For Each woord As String In werktijdelijk
            ' Words whose list of translations is Nothing, or empty as after reading "%word" from a
            ' file, are dropped, because overhoren needs at least one translation.
            If woordenlijst(woord) Is Nothing OrElse woordenlijst(woord).Count = 0 Then
                woordenlijst.Remove(woord)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Builds a random order by dropping each word into a randomly drawn empty slot of an array of
    ''' the same size, drawing again while the slot is taken. With three words, a word that draws an
    ''' occupied slot keeps drawing until it hits one of the remaining Nothing slots. An empty
    ''' collection gives an empty array.
    ''' </summary>
    Private Function schudden() As String()
        Dim rndGetallen As New Random
        Dim schuddenArray(Me.teoverhorenwoorden.Count - 1) As String
        Dim plaats As Integer = 0
        For Each woordbasis As String In Me.teoverhorenwoorden
            Do
                plaats = rndGetallen.Next(0, Me.teoverhorenwoorden.Count)
            Loop Until schuddenArray(plaats) Is Nothing
            schuddenArray(plaats) = woordbasis
        Next
        Return schuddenArray
    End Function

    Private Sub frmOverhoren_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PictureBox1.Hide()
        verwijderZonderVertaling()
        schudden()
        overhoren()
        'onzichtbare dingen onzichtbaar maken
        Me.cmdVolgendeWoord.Visible = False
        Me.cmdNakijken.Visible = True
        Me.ListBox1.Visible = False
        Me.lblAantalFout.Text = "aantal fout: "
        Me.lblAantalGoed.Text = "aantal goed: "
        Me.lblMogelijkeVertalingen.Visible = False
        Me.ListBox1.Enabled = True
    End Sub


    Public Sub overhoren()
        ' Static locals are set up on the first call for this form instance and then kept, so the
        ' order is shuffled once and the position carries over between calls.
        Static schuddenarray() As String = schudden()
        Static indexofArrayoverhoren As Integer = 0
        If indexofArrayoverhoren < schuddenarray.Length Then
            'fill the gevraagdeWoord
            gevraagdeWoord = schuddenarray(indexofArrayoverhoren)

            'lbl aanpassen
            txtTevertalenWoord.Text = gevraagdeWoord

            'op het scherm zetten
            'als een woord meerdere vertalingen heeft
            Dim rndGetallen As New Random
            'de complete vertaling zoeken en overhoren
            Dim mogelijkevertalingen As ArrayList = woordenlijst.item(gevraagdeWoord)
            ' When a word has several translations, one is picked at random to build the hint.
            Dim willekeurigwelke As Integer = rndGetallen.Next(0, mogelijkevertalingen.Count)
            Dim vertaling As String = mogelijkevertalingen.Item(willekeurigwelke)

            'we vullen de helft in
            Dim aantalletters As Integer = vertaling.Length
            Dim index As Integer = 0
            ' Sets how many leading letters of that translation are prefilled, scaled by
            ' frmMain.voorzegPercentage / 10. For example, a value of 3 with a 10-letter
            ' translation gives CInt(3.0) = 3 letters. CInt rounds halves to even, so 2.5 becomes
            ' 2.
            Dim aantalLettersUitzichtstellen As Integer = CInt(((frmMain.voorzegPercentage / 10) * aantalletters))

            Do While index < aantalLettersUitzichtstellen
                ' Appends to the box. cmdNakijken_Click clears the box after each check, so the
                ' hint starts from empty text.
                txtVertalingUserInput.Text = txtVertalingUserInput.Text & vertaling(index)
                index += 1
            Loop
            indexofArrayoverhoren += 1 ' een clickj verder ( heen en weer tussen nakijken & volgendewoord)
        End If
        ' Checked after advancing, so the flag is already set while the last word is on screen,
        ' and also when there were no words at all.
        If indexofArrayoverhoren >= schuddenarray.Length Then
            eindebereikt = True
        End If
        ' With 5 words, showing the first leaves 5 - 1 = 4.
        lblTotaal.Text = "woorden te gaan: " & schuddenarray.Length - indexofArrayoverhoren
    End Sub

    Private Sub volgendeWoord()
        ' Stops auto-advance first, so one tick moves only one word. cmdNakijken_Click restarts
        ' the timer after the next check.
        Timer1.Enabled = False
        overhoren()
        'tekst en dingen terug veranderen
        Me.cmdVolgendeWoord.Visible = False
        Me.cmdNakijken.Visible = True
        Me.lblMogelijkeVertalingen.Visible = False
        Me.ListBox1.Items.Clear()
        Me.ListBox1.Visible = False
        Me.lblGoedofFout.Text = ""
        PictureBox1.Hide()
        ' Enter now triggers the check again.
        Me.AcceptButton = Me.cmdNakijken
    End Sub

    Private Sub cmdVolgendeWoord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVolgendeWoord.Click
        volgendeWoord()
    End Sub

    Private Sub cmdNakijken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNakijken.Click


        'klikken aanpassen enzo.
        cmdNakijken.Visible = False
        cmdVolgendeWoord.Visible = True
        Dim vertaald As Boolean = False
        Dim user As String = Me.txtVertalingUserInput.Text
        ' The answer is trimmed, and it is lowercased unless the case option in frmInstellingen is
        ' checked. Each stored translation gets the same treatment below, so both sides compare
        ' alike.
        user = user.Trim
        If frmInstellingen.CheckHoofdletter.Checked = False Then
            user = user.ToLower
        End If
        'we halen de lijst met mogelijke vertalingen en testen ze allemaal
        Dim mogelijkevertalingen As ArrayList = woordenlijst.item(gevraagdeWoord)
        lblMogelijkeVertalingen.Visible = True
        ListBox1.Visible = True

        ' A match with any translation counts as right. The loop doesn't stop early, so the list
        ' box shows every translation.
        For Each vertaling As String In mogelijkevertalingen
            If frmInstellingen.CheckHoofdletter.Checked = False Then
                vertaling = vertaling.ToLower
            End If
            If vertaling.Trim = user Then
                vertaald = True
            End If
            Me.ListBox1.Items.Add(vertaling)
        Next

        If vertaald = True Then
            'goed
            aantalgoed += 1
            lblAantalGoed.Text = "aantal goed: " & aantalgoed
            lblGoedofFout.Text = "goed"
            lblGoedofFout.ForeColor = Color.Green
            PictureBox1.Show()
        Else
            'fout
            aantalfout += 1
            lblAantalFout.Text = "aantal fout: " & aantalfout
            lblGoedofFout.Text = "fout!"
            lblGoedofFout.ForeColor = Color.Red
            foutenGevraagdeWoorden.Add(gevraagdeWoord)
        End If

        'dus, na nakijken, gaan we testen of we al de laatste woorden gehad hebben
        If eindebereikt = True Then
            'in het geval er geen woorden meer zijn doen we dit
            conclusie()
            Timer1.Enabled = False
            cmdVolgendeWoord.Visible = False
        Else
            'basis interfaceaanpassing
            Me.cmdVolgendeWoord.Visible = True
            Me.AcceptButton = Me.cmdVolgendeWoord
            ' frmMain.interval is taken as seconds and Timer1 counts milliseconds, so 3 gives
            ' 3000. Zero leaves advancing to the user.
            If frmMain.interval <> 0 Then
                Timer1.Enabled = True
                Timer1.Interval = frmMain.interval * 1000
            Else
                Timer1.Enabled = False
            End If
        End If
        ' Clears the word and the answer box, so the next hint in overhoren starts from empty
        ' text.
        txtTevertalenWoord.Text = ""
        txtVertalingUserInput.Text = ""
    End Sub

    Sub conclusie()

        ' Shows the totals and wrong words in a fixed, centered modal dialog with no minimize,
        ' maximize or control box.
        Dim Formeske As New conclusieDialog(Me.aantalgoed, Me.aantalfout, Me.foutenGevraagdeWoorden)
        Formeske.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        Formeske.MaximizeBox = False
        Formeske.MinimizeBox = False
        Formeske.StartPosition = FormStartPosition.CenterScreen
        Formeske.ControlBox = False
        Formeske.ShowDialog()

    End Sub

    Private Sub cmdStoppen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStoppen.Click
        ' Stopping early shows results for the words checked so far.
        conclusie()

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
    End Sub

    ''' <summary>
    ''' Fires the configured interval after a check and moves on as if cmdVolgendeWoord were
    ''' clicked.
    ''' </summary>
    Public Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        volgendeWoord()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Opens frmSymbolen as a fixed, centered modal dialog, set up the same way conclusie shows
        ' its dialog.
        Dim toonsymbolen As New frmSymbolen(4)
        toonsymbolen.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        toonsymbolen.MaximizeBox = False
        toonsymbolen.MinimizeBox = False
        toonsymbolen.StartPosition = FormStartPosition.CenterScreen
        toonsymbolen.ControlBox = False
        toonsymbolen.ShowDialog()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub
End Class
