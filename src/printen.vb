' Prints a two-column list with each requested word on the left and the entries that
' Module1.woordenlijst returns for it on the right, over as many pages as needed. afdrukken stores
' the words, resets the page counter and shows the print dialog, and printing then raises
' PrintPage once per page. On the first page the handler builds both column texts once, and later
' pages continue from the leftover text kept in fields. Because the static flag and these fields
' carry state from one page to the next, the handler depends on being called page by page in
' order.
Imports System.Drawing.Printing


Public Class printen
    Dim gevraagd As ICollection
    Dim pSettings As New PageSettings
    Public Sub afdrukken(ByVal gevraagd As ICollection)

        Me.gevraagd = gevraagd
        Try
            ' The handler increments this on every page, so each new print job has to restart the
            ' count here.
            paginanummer = 1
            PrintDocument1.DefaultPageSettings = Me.pSettings
            PrintDialog1.Document = PrintDocument1
            ' Printing starts only when the dialog returns OK, and Cancel prints nothing. Errors
            ' from the dialog or from printing are caught and shown in a message box.
            If PrintDialog1.ShowDialog() = DialogResult.OK Then PrintDocument1.Print()

        Catch ex As Exception
            MessageBox.Show("Error printing." _
             & vbCrLf + ex.ToString)
        End Try


    End Sub
    Dim gevraagdwoord As String
    Dim vertaling As String
    Dim gevraagdOrgineel As String
    Dim vertalingOrgineel As String
    Dim paginanummer As Integer = 1

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' A Static local keeps its value between PrintPage calls. True means the next page begins
        ' a job, so both column texts are rebuilt from gevraagd.
        Static nieuweAfdruk As Boolean = True

        Dim linkeKolom, rechteKolom As StringFormat
        linkeKolom = New StringFormat
        rechteKolom = New StringFormat
        Dim font As New Font("verdana", 10)
        Dim kolomNaamLinks As RectangleF
        Dim kolomNaamRechts As RectangleF
        kolomNaamLinks = New RectangleF(e.MarginBounds().Left, e.MarginBounds().Top, e.MarginBounds().Width / 2, e.MarginBounds.Height)
        kolomNaamRechts = New RectangleF(e.MarginBounds.Left + e.MarginBounds.Width / 2, e.MarginBounds.Top, e.MarginBounds.Width / 2, e.MarginBounds.Height)

        ' Measuring uses one font line less height than the drawing rectangle. For example, a 1000
        ' high margin and a 16 high line leave 984 to measure against.
        Dim sizeLinks As SizeF = New SizeF(e.MarginBounds.Width / 2, e.MarginBounds.Height - font.GetHeight(e.Graphics))
        Dim sizeRechts As SizeF = New SizeF(e.MarginBounds.Width / 2, e.MarginBounds.Height - font.GetHeight(e.Graphics))
        Dim kolomGewijs As New ArrayList

        linkeKolom.Trimming = StringTrimming.Word
        rechteKolom.Trimming = StringTrimming.Word

        If nieuweAfdruk Then
            gevraagdwoord = ""
            vertaling = ""
            For Each regelX As String In Me.gevraagd
                Dim gevraagdTekst As String = ""
                kolomGewijs = Module1.woordenlijst(regelX)
                regelX += vbNewLine
                Dim lettersLinks As Integer
                Dim regelsLinks As Integer


                ' Only regelsLinks is used: the number of lines this word wraps to at half the
                ' margin width.
                e.Graphics.MeasureString(regelX, font, sizeLinks, linkeKolom, lettersLinks, regelsLinks)


                ' A word without translations has Nothing as its list and gets an empty right column.
                If Not kolomGewijs Is Nothing Then
                    For Each gewijsItem As String In kolomGewijs
                        gevraagdTekst += gewijsItem
                        gevraagdTekst += vbNewLine
                    Next
                End If

                Dim lettersRechts As Integer
                Dim regelsRechts As Integer


                e.Graphics.MeasureString(gevraagdTekst, font, sizeRechts, rechteKolom, lettersRechts, regelsRechts)

                gevraagdwoord += regelX
                vertaling += gevraagdTekst

                ' The shorter column gets blank lines for this word, so the next word starts level
                ' in both columns. For example, one word line against three translation lines adds
                ' two newlines to the left column.
                If regelsLinks > regelsRechts Then
                    For i As Integer = 1 To regelsLinks - regelsRechts
                        vertaling += vbNewLine
                    Next
                End If
                If regelsRechts > regelsLinks Then
                    For i As Integer = 1 To regelsRechts - regelsLinks
                        gevraagdwoord += vbNewLine
                    Next
                End If

            Next

            ' These copies restore both texts after the last page, because later pages cut the
            ' working strings.
            gevraagdOrgineel = gevraagdwoord
            vertalingOrgineel = vertaling


        End If


        linkeKolom.Trimming = StringTrimming.Word
        rechteKolom.Trimming = StringTrimming.Word


        Dim woord As String

        Dim gewijs As String

        Dim regels As Integer
        Dim letters As Integer
        ' letters receives how many characters fit on this page. With Word trimming, the cut falls
        ' on a word boundary.
        e.Graphics.MeasureString(gevraagdwoord, font, sizeLinks, linkeKolom, letters, regels)

        Dim gewijsRegels As Integer
        Dim gewijsLetters As Integer

        e.Graphics.MeasureString(vertaling, font, sizeRechts, rechteKolom, gewijsLetters, gewijsRegels)


        ' The fitted part is drawn now, and the remainder becomes the next page's text.
        woord = gevraagdwoord.Substring(0, letters)
        gewijs = vertaling.Substring(0, gewijsLetters)


        e.Graphics.DrawString(woord, font, Brushes.Black, kolomNaamLinks, linkeKolom)
        e.Graphics.DrawString(gewijs, font, Brushes.Black, kolomNaamRechts, rechteKolom)

        Dim kopFont As New Font("Verdana", 8, FontStyle.Italic)
        ' The header, rules and footer use fixed page coordinates, not the margins.
        e.Graphics.DrawString("woordjes leren 3.0, developped by Jan Voorbeeld", kopFont, Brushes.Black, 90, 40)

        e.Graphics.DrawLine(Pens.Black, 90, 70, 750, 70)


        e.Graphics.DrawLine(Pens.Black, 90, 1120, 750, 1120)
        e.Graphics.DrawString("pagina " + CStr(paginanummer), kopFont, Brushes.Black, 90, 1130)
        kopFont.Dispose()
        font.Dispose()
        ' Another page follows while either column still has text; the column that is done
        ' goes on empty. Both start again from the beginning only when both are done.
        If letters < gevraagdwoord.Length Or gewijsLetters < vertaling.Length Then
            gevraagdwoord = gevraagdwoord.Substring(letters)
            vertaling = vertaling.Substring(gewijsLetters)

            e.HasMorePages = True
            nieuweAfdruk = False


        Else
            e.HasMorePages = False

            gevraagdwoord = gevraagdOrgineel
            vertaling = vertalingOrgineel
            nieuweAfdruk = True
        End If


        paginanummer += 1


    End Sub


    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


End Class
