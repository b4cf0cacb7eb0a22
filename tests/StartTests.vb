''' <summary>J1 and J15 to J18: the start, printing, about, the website link and closing.</summary>
Public Class StartTests
    Inherits ProgrammaTest

    ''' <summary>
    ''' Runs the program's own startup. A timer checks the main window once the message loop runs,
    ''' then closes it, which ends Run so the test can go on.
    ''' </summary>
    <Test> Public Sub Start_ToontHetHoofdvensterMetMenuWerkbalkEnLink()
        Dim gezien As String = Nothing
        ' Started before Run, because Run blocks until the main window closes.
        Dim klok As New Timer With {.Interval = 200}
        AddHandler klok.Tick, Sub()
                                  klok.Stop()
                                  Dim f = Hoofd
                                  gezien = String.Join("|", Application.OpenForms.Cast(Of Form)().Contains(f), f.Visible, f.Text,
                                      String.Join(",", Hoofd.mnuBestand.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text)),
                                      Hoofd.ToolStrip1.Visible, Hoofd.ToolStrip1.Items.Count, Hoofd.LinkLabel1.Visible, Hoofd.LinkLabel1.Text)
                                  f.Close()
                              End Sub
        klok.Start()
        Dim programma As New woordjes_leren.My.MyApplication()
        programma.Run(New String() {})

        Assert.That(gezien, [Is].EqualTo("True|True|woordjes leren 3.0|bestand,Extra,help|True|5|True|www.calrenex.com"))
    End Sub

    ''' <summary>
    ''' Prints through the print dialog, answered with OK, and waits up to 60 seconds for a PDF in
    ''' HOME/PDF that was not there before. One more second lets the file finish, and then the
    ''' pdftotext -bbox output is returned.
    ''' </summary>
    Private Shared Function Afdrukken(ByVal opdracht As Action) As String
        Dim map = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        IO.Directory.CreateDirectory(map)
        Dim voor = IO.Directory.GetFiles(map, "*.pdf")
        Antwoord(Klik("OK"))
        opdracht()
        Dim einde = Date.Now.AddSeconds(60)
        Do
            Wacht(500)
            Dim nieuw = IO.Directory.GetFiles(map, "*.pdf").Except(voor).ToArray()
            If nieuw.Length > 0 Then
                Wacht(1000)
                Dim pdftotext = Process.Start(New ProcessStartInfo("pdftotext", "-bbox """ & nieuw(0) & """ -") With {
                    .UseShellExecute = False, .RedirectStandardOutput = True})
                Dim tekst = pdftotext.StandardOutput.ReadToEnd()
                pdftotext.WaitForExit()
                Return tekst
            End If
        Loop Until Date.Now > einde
        ' Reached only when the deadline passes without a new file.
        Assert.Fail("no PDF arrived in " & map)
        Return Nothing
    End Function

    ''' <summary>The pages of pdftotext -bbox output, each as its words with their left edge.</summary>
    Private Shared Function Paginas(ByVal bbox As String) As List(Of Dictionary(Of String, Double))
        ' Text before the first page marker is dropped. On each page every word is mapped to its
        ' xMin, parsed with the invariant culture, and a repeated word keeps its last position.
        Return bbox.Split({"<page "}, StringSplitOptions.None).Skip(1).Select(Function(pagina)
            Dim woorden As New Dictionary(Of String, Double)
            For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(pagina, "<word xMin=""([\d.]+)""[^>]*>([^<]*)</word>")
                woorden(m.Groups(2).Value) = Double.Parse(m.Groups(1).Value, Globalization.CultureInfo.InvariantCulture)
            Next
            Return woorden
        End Function).ToList()
    End Function

    ''' <summary>
    ''' Words must print left of translations. kaal has no translation but is still printed, and the
    ''' page carries the heading words.
    ''' </summary>
    <Test> Public Sub Afdrukken_WoordenLinksVertalingenRechtsMetKop()
        VoerIn("huis", "house", "home")
        VoerIn("boom", "tree")
        VoerIn("kaal")
        Dim bladen = Paginas(Afdrukken(Sub() Hoofd.AfdrukkenToolStripMenuItem.PerformClick()))

        Assert.That(bladen.Count, [Is].EqualTo(1))
        Dim blad = bladen(0)
        Assert.That(blad.Keys, Has.Member("developped").And.Member("Voorbeeld").And.Member("kaal"))
        For Each woord In {"huis", "boom"}
            For Each vertaling In {"house", "home", "tree"}
                ' Compares left edges: each word's xMin must be smaller than each translation's.
                Assert.That(blad(woord), [Is].LessThan(blad(vertaling)))
            Next
        Next
    End Sub

    ''' <summary>
    ''' 120 entries fill several pages. Each page repeats the heading and holds more than ten words
    ''' and more than ten translations.
    ''' </summary>
    <Test> Public Sub Afdrukken_EenLangeLijstLooptOverMeerderePaginasMetKop()
        For i = 1 To 120
            VoerIn("woord" & i, "vertaling" & i)
        Next
        Dim bladen = Paginas(Afdrukken(Sub() Hoofd.ToolStripButton4.PerformClick()))

        Assert.That(bladen.Count, [Is].GreaterThan(1))
        For Each blad In bladen
            Assert.That(blad.Keys, Has.Member("developped"))
            ' woordjes also starts with woord but is not an entry, so it is left out of the count.
            Assert.That(blad.Keys.Where(Function(w) w.StartsWith("woord") And w <> "woordjes").Count(), [Is].GreaterThan(10))
            Assert.That(blad.Keys.Where(Function(w) w.StartsWith("vertaling")).Count(), [Is].GreaterThan(10))
        Next
    End Sub

    ''' <summary>
    ''' Opening about twice checks that the form shows again after OK has closed it.
    ''' </summary>
    <Test> Public Sub About_OpentSluitEnOpentOpnieuw()
        Dim gezien As New List(Of String)
        For keer = 1 To 2
            Antwoord(Met(Of frmAbout)(Sub(f)
                                          gezien.Add(f.lblNaam.Text & "|" & f.lblMaker.Text)
                                          f.cmdOK.PerformClick()
                                      End Sub))
            Hoofd.AboutToolStripMenuItem.PerformClick()
        Next
        Assert.That(gezien, [Is].EqualTo({"woordjes leren 3.0|developped by Jan Voorbeeld", "woordjes leren 3.0|developped by Jan Voorbeeld"}))
    End Sub

    ''' <summary>
    ''' OnLinkClicked is protected, so reflection calls it to raise LinkClicked as a real click
    ''' would. The test waits up to ten seconds for the file named by the environment variable, then
    ''' expects it to hold the link text and a line feed.
    ''' </summary>
    <Test> Public Sub Link_OpentDeWebsiteInDeBrowser()
        ' With Nothing, no file exists yet, so its appearance shows that the link was handled.
        Dim log = TijdelijkBestand(Nothing)
        Environment.SetEnvironmentVariable("BROWSER_STANDIN_LOG", log)
        Dim link = Hoofd.LinkLabel1
        link.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        Dim einde = Date.Now.AddSeconds(10)
        Do Until IO.File.Exists(log) OrElse Date.Now > einde
            Wacht(100)
        Loop
        Assert.That(IO.File.ReadAllText(log), [Is].EqualTo("www.calrenex.com" & vbLf))
    End Sub

    ''' <summary>
    ''' Closing with unsaved changes prompts every time. Cancel, or Yes followed by cancelling the
    ''' save dialog, keeps the window; No closes and disposes it.
    ''' </summary>
    <Test> Public Sub Sluiten_VraagtOmOpTeSlaanEnAnnulerenHoudtHetVensterOpen()
        VoerIn("huis", "house")
        Antwoord(Klik("Cancel"))
        Hoofd.Close()
        Assert.That(Hoofd.Visible And Not Hoofd.IsDisposed)
        Assert.That(woordenlijst.Count, [Is].EqualTo(1))

        ' Yes, then cancelling the save dialog, saves nothing: the window stays open.
        Antwoord(Klik("Yes"), Klik("Cancel"))
        Hoofd.Close()
        Assert.That(Hoofd.Visible And Not Hoofd.IsDisposed)

        ' Held before closing, because Hoofd returns the default instance, which would be a new
        ' form after this one is disposed.
        Dim venster = Hoofd
        Antwoord(Klik("No"))
        venster.Close()
        Assert.That(Meldingen, [Is].EqualTo({"Wilt u opslaan?", "Wilt u opslaan?", "Wilt u opslaan?"}))
        Assert.That(venster.IsDisposed)
    End Sub
End Class
