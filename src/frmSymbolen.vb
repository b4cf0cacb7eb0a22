''' <summary>
''' Dialog of accented-letter buttons that adds one character to a text box on another form, then
''' closes. The caller passes a target index to the constructor, which is stored in Bron. Each
''' button handler passes its letter to invoegen, which picks the target text box from Bron and
''' closes the dialog. All targets are reached through frmMain, so those forms must already exist
''' when a button is clicked.
''' </summary>
Public Class frmSymbolen
    ''' <summary>
    ''' Target selector fixed at construction: 0–4 each map to a different text box in invoegen.
    ''' </summary>
    Private Bron As Integer
    Public Sub New(ByVal Bron As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Bron = Bron
    End Sub
    ''' <summary>
    ''' Appends karakter to the end of the chosen box's Text, not at the caret; for example, "caf"
    ''' plus "é" gives "café". A Bron outside 0–4 matches no Case, so nothing is added, but the
    ''' dialog still closes.
    ''' </summary>
    Private Sub invoegen(ByVal karakter As String)
        Select Case Bron
            Case 0
                frmMain.invoer.txtTeOverhorenWoordInvoer.Text = frmMain.invoer.txtTeOverhorenWoordInvoer.Text & karakter
            Case 1
                frmMain.invoer.txtVertalingInvoer.Text = frmMain.invoer.txtVertalingInvoer.Text & karakter
            Case 2
                frmMain.invoer.bewerkeninvoer.TextBox1.Text = frmMain.invoer.bewerkeninvoer.TextBox1.Text & karakter
            Case 3
                frmMain.invoer.bewerkeninvoer1.TextBox1.Text = frmMain.invoer.bewerkeninvoer1.TextBox1.Text & karakter
            Case 4
                frmMain.overhoren.txtVertalingUserInput.Text = frmMain.overhoren.txtVertalingUserInput.Text & karakter
        End Select
        ' Closing here means each opening of the dialog inserts at most one character.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Every letter button follows this pattern: it passes its own character literally, so adding a
    ''' letter needs only a new button and handler.
    ''' </summary>
    Private Sub cmdà_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdà.Click
        invoegen("à")
    End Sub

    ''' <summary>
    ''' Leaves every target text box unchanged.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' No load-time setup; Bron is already set by the constructor.
    ''' </summary>
    Private Sub frmSymbolen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub cmdè_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdè.Click
        invoegen("è")
    End Sub

    Private Sub cmdì_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdì.Click
        invoegen("ì")
    End Sub


    Private Sub cmdò_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdò.Click
        invoegen("ò")
    End Sub

    Private Sub cmdù_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdù.Click
        invoegen("ù")
    End Sub

    Private Sub cmdá_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdá.Click
        invoegen("á")
    End Sub

    Private Sub cmdé_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdé.Click
        invoegen("é")
    End Sub

    Private Sub cmdí_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdí.Click
        invoegen("í")
    End Sub

    Private Sub cmdó_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdó.Click
        invoegen("ó")
    End Sub

    Private Sub cmdú_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdú.Click
        invoegen("ú")
    End Sub

    Private Sub cmdâ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdâ.Click
        invoegen("â")
    End Sub

    Private Sub cmdê_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdê.Click
        invoegen("ê")
    End Sub

    Private Sub cmdî_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdî.Click
        invoegen("î")
    End Sub

    Private Sub cmdô_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdô.Click
        invoegen("ô")
    End Sub

    Private Sub cmdû_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdû.Click
        invoegen("û")
    End Sub

    ''' <summary>
    ''' The diaeresis letters use the same invoegen path as the grave, acute and circumflex letters
    ''' above.
    ''' </summary>
    Private Sub cmdï_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdï.Click
        invoegen("ï")
    End Sub

    Private Sub cmdö_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdö.Click
        invoegen("ö")
    End Sub

    Private Sub cmdü_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdü.Click
        invoegen("ü")
    End Sub


    Sub bla()

    End Sub
End Class
