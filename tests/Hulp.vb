<Assembly: Apartment(System.Threading.ApartmentState.STA)>

''' <summary>
''' Answers the modal dialogs (message boxes, file and print dialogs, the program's own dialogs)
''' the way a user would, from a timer that runs inside their modal loops.
''' </summary>
Public Module Dialogs
    Public ReadOnly Meldingen As New List(Of String)
    Public ReadOnly Onverwacht As New List(Of String)
    Private ReadOnly antwoorden As New Queue(Of Action(Of Form))
    Private ReadOnly beantwoord As New List(Of Form)
    Private WithEvents poller As New Timer With {.Interval = 50}

    Public ReadOnly Property Hoofd As frmMain
        Get
            Return woordjes_leren.My.MyProject.Forms.frmMain
        End Get
    End Property

    ''' <summary>Queues one action for each modal dialog that opens next, in turn.</summary>
    Public Sub Antwoord(ByVal ParamArray acties() As Action(Of Form))
        For Each actie In acties
            antwoorden.Enqueue(actie)
        Next
        ' A dialog form that is shown again (a default instance) is a new dialog to answer.
        beantwoord.RemoveAll(Function(f) Not f.Visible)
        poller.Start()
    End Sub

    Public Function Klik(ByVal tekst As String) As Action(Of Form)
        Return Sub(f) Knop(f, tekst).PerformClick()
    End Function

    ''' <summary>Types a full path into a file dialog and presses its Save or Open button.</summary>
    Public Function Bestand(ByVal pad As String, ByVal knopTekst As String) As Action(Of Form)
        Return Sub(f)
                   Alle(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = pad
                   Knop(f, knopTekst).PerformClick()
               End Sub
    End Function

    Public Function Met(Of T As Form)(ByVal actie As Action(Of T)) As Action(Of Form)
        Return Sub(f) actie(DirectCast(f, T))
    End Function

    Public Function Knop(ByVal f As Control, ByVal tekst As String) As Button
        Return Alle(f).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = tekst)
    End Function

    Public Function Alle(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(k) {k}.Concat(Alle(k)))
    End Function

    Public Sub Wacht(ByVal ms As Integer)
        Dim einde = Date.Now.AddMilliseconds(ms)
        Do While Date.Now < einde
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Public Sub Controleer()
        Try
            Assert.That(Onverwacht, [Is].Empty, "dialogs that no test expected")
            Assert.That(antwoorden, [Is].Empty, "dialogs that were expected but never opened")
        Finally
            Onverwacht.Clear()
            antwoorden.Clear()
        End Try
    End Sub

    Private Sub poller_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles poller.Tick
        beantwoord.RemoveAll(Function(f) Not f.Visible)
        Dim dialoog As Form = Nothing
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso f.Visible AndAlso Not beantwoord.Contains(f) Then dialoog = f
        Next
        If dialoog Is Nothing Then Return
        beantwoord.Add(dialoog)
        Dim tekst = dialoog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If tekst IsNot Nothing Then Meldingen.Add(CStr(tekst.GetValue(dialoog)))
        If antwoorden.Count = 0 Then
            Onverwacht.Add(dialoog.Text & " " & String.Join(" ", Meldingen))
            dialoog.Close()
        Else
            ' Posted, so that a dialog that this action opens is answered by the next tick.
            Dim actie = antwoorden.Dequeue()
            dialoog.BeginInvoke(New Action(Sub()
                                               Try
                                                   actie(dialoog)
                                               Catch ex As Exception
                                                   Onverwacht.Add(dialoog.Text & ": " & ex.ToString())
                                                   dialoog.Close()
                                               End Try
                                           End Sub))
        End If
    End Sub
End Module

''' <summary>
''' Each test starts on the main window with a new, empty list, through bestand > nieuw.
''' </summary>
Public MustInherit Class ProgrammaTest
    <SetUp> Public Sub Begin()
        Meldingen.Clear()
        Hoofd.Show()
        If Not Hoofd.ToolStrip1.Visible Then Hoofd.stoppenMetOverHoren()
        Hoofd.interval = 0
        Hoofd.voorzegPercentage = 0
        woordjes_leren.My.MyProject.Forms.frmInstellingen.CheckHoofdletter.Checked = False
        wijzigingenAangebracht = False
        Hoofd.NieuwToolStripMenuItem1.PerformClick()
        Application.DoEvents()
    End Sub

    <TearDown> Public Sub Einde()
        Controleer()
    End Sub

    Protected ReadOnly Property Invoer As frmInvoer
        Get
            Return Hoofd.invoer
        End Get
    End Property

    Protected Sub VoerIn(ByVal woord As String, ByVal ParamArray vertalingen() As String)
        Invoer.txtTeOverhorenWoordInvoer.Text = woord
        Invoer.cmdTeOverhorenWoordInvoer.PerformClick()
        For Each vertaling In vertalingen
            Invoer.txtVertalingInvoer.Text = vertaling
            Invoer.cmdVertalingInvoer.PerformClick()
        Next
    End Sub

    Protected Function TijdelijkBestand(ByVal inhoud As String) As String
        Dim pad = IO.Path.Combine(IO.Path.GetTempPath(), "woordjes-" & Guid.NewGuid().ToString("N") & ".txt")
        If inhoud IsNot Nothing Then IO.File.WriteAllText(pad, inhoud)
        Return pad
    End Function
End Class
