''' <summary>J9 to J11: saving and opening word lists.</summary>
Public Class BestandTests
    Inherits ProgrammaTest

    ''' <summary>
    ''' Splits saved file text on % and drops the empty piece in front of the leading %, so an
    ''' order-free comparison sees only the entries; e.g. "%huis$house%kaal" gives {"huis$house",
    ''' "kaal"}.
    ''' </summary>
    Private Shared Function Woorden(ByVal inhoud As String) As String()
        Return inhoud.Split("%"c).Where(Function(deel) deel <> "").ToArray()
    End Function

    ''' <summary>
    ''' Save-as writes each word as a %-prefixed entry with its translations after $ signs. It also
    ''' clears the change flag and enables plain save for the chosen path.
    ''' </summary>
    <Test> Public Sub OpslaanAls_SchrijftProcentWoordDollarVertalingen()
        VoerIn("huis", "house", "home")
        VoerIn("boom", "tree")
        ' With Nothing, TijdelijkBestand only returns a fresh temp path and does not create the
        ' file, so the save dialog writes it.
        Dim pad = TijdelijkBestand(Nothing)
        Antwoord(Bestand(pad, "Save"))
        Hoofd.OpslaanAlsToolStripMenuItem.PerformClick()

        Assert.That(Woorden(IO.File.ReadAllText(pad)), [Is].EquivalentTo({"huis$house$home", "boom$tree"}))
        Assert.That(IO.File.ReadAllText(pad), Does.StartWith("%"))
        Assert.That(wijzigingenAangebracht, [Is].False)
        Assert.That(Hoofd.OpslaanToolStripMenuItem.Enabled)
    End Sub

    <Test> Public Sub Opslaan_SchrijftHetHuidigeBestandEnDeWerkbalkValtTerugOpOpslaanAls()
        VoerIn("huis", "house")
        Dim pad = TijdelijkBestand(Nothing)
        Antwoord(Bestand(pad, "Save"))
        ' No file is set yet, so the toolbar button asks for a path here. The next click writes
        ' straight to that path: no second answer is queued, so any dialog would fail the test at
        ' teardown.
        Hoofd.ToolStripButton3.PerformClick()
        Assert.That(IO.File.ReadAllText(pad), [Is].EqualTo("%huis$house"))

        VoerIn("kaal")
        Hoofd.ToolStripButton3.PerformClick()
        Assert.That(Woorden(IO.File.ReadAllText(pad)), [Is].EquivalentTo({"huis$house", "kaal"}))

        ' kaal is still selected from its entry, so this removes it and leaves huis.
        Invoer.cmdTeOverhorenWoordVerwijderen.PerformClick()
        Hoofd.OpslaanToolStripMenuItem.PerformClick()
        Assert.That(IO.File.ReadAllText(pad), [Is].EqualTo("%huis$house"))

        Invoer.cmdTeOverhorenWoordVerwijderen.PerformClick()
        Hoofd.OpslaanToolStripMenuItem.PerformClick()
        ' Once the last word is gone, saving writes an empty file, not a lone %.
        Assert.That(IO.File.ReadAllText(pad), [Is].Empty)
        Assert.That(wijzigingenAangebracht, [Is].False)
    End Sub

    <Test> Public Sub Openen_LeestDeLijstTerug()
        Dim pad = TijdelijkBestand("%huis$house$home%boom$tree%kaal")
        VoerIn("oud", "old")
        ' No answers the save prompt raised by the unsaved word "oud"; the second answer picks the
        ' file.
        Antwoord(Klik("No"), Bestand(pad, "Open"))
        Hoofd.OpenenToolStripMenuItem.PerformClick()

        Assert.That(Meldingen, [Is].EqualTo({"Wilt u opslaan?"}))
        Assert.That(woordenlijst.Keys, [Is].EquivalentTo({"huis", "boom", "kaal"}))
        Assert.That(woordenlijst("huis"), [Is].EqualTo({"house", "home"}))
        Assert.That(woordenlijst("boom"), [Is].EqualTo({"tree"}))
        Assert.That(woordenlijst("kaal"), [Is].Empty)
        ' Each word must get its own translation list, not one shared list.
        Assert.That(woordenlijst("huis"), [Is].Not.SameAs(woordenlijst("boom")))
        Assert.That(Invoer.lbxTeOverhorenWoord.Items, [Is].EquivalentTo({"huis", "boom", "kaal"}))
        Assert.That(Invoer.Visible And Invoer.cmdTeOverhorenWoordBewerken.Enabled And Hoofd.ToolStripoverhoren.Enabled)
        Assert.That(Hoofd.OpslaanToolStripMenuItem.Enabled)

        ' Saving what was read gives the same words back.
        Hoofd.OpslaanToolStripMenuItem.PerformClick()
        Assert.That(Woorden(IO.File.ReadAllText(pad)), [Is].EquivalentTo({"huis$house$home", "boom$tree", "kaal"}))
    End Sub

    ''' <summary>
    ''' An empty file gives an empty list, so every control that needs a word or a translation is
    ''' disabled.
    ''' </summary>
    <Test> Public Sub Openen_EenLeegBestandLaatBewerkenVerwijderenEnOverhorenUit()
        Dim pad = TijdelijkBestand("")
        Antwoord(Bestand(pad, "Open"))
        Hoofd.ToolStripButton2.PerformClick()

        Assert.That(woordenlijst.Count, [Is].EqualTo(0))
        Assert.That(Invoer.cmdTeOverhorenWoordBewerken.Enabled Or Invoer.cmdTeOverhorenWoordVerwijderen.Enabled, [Is].False)
        Assert.That(Hoofd.OverhorenToolStripMenuItem.Enabled Or Hoofd.ToolStripoverhoren.Enabled, [Is].False)
    End Sub
End Class
