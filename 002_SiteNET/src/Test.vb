''' <summary>
''' Draws a payment receipt on this form for the entries sharing one PrintID (HareketID), and the
''' same drawing routine is used for a printed page. PrintTahsilatTediye refills a shared DataSet
''' from three queries: site details, the flat linked to the entries, and the entries themselves. It
''' then lays out a header, an owner block, an item table and a total at fixed pixel positions,
''' placing right-aligned fields from the form's width. The Paint handler passes it the screen's
''' Graphics, while PrintPage passes a bitmap the width of the form and stretches that bitmap over
''' the page. HareketID must be set first, and each query must return at least one row, because the
''' first row of each table is read without a check.
''' </summary>
Public Class Test

    ''' <summary>
    ''' Holds the three tables that PrintTahsilatTediye fills; it lives as long as the form, so each
    ''' call must empty it first.
    ''' </summary>
    Dim myDataset As DataSet = New DataSet
    ''' <summary>
    ''' One adapter serves all three queries; its SelectCommand text is replaced before each Fill.
    ''' </summary>
    Dim myAdapter As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter("", sConBag)
    ''' <summary>The PrintID whose entries the receipt shows; PrintTahsilatTediye (mdlMain) sets it.</summary>
    Friend HareketID As Long = 1

    Public Sub PrintTahsilatTediye(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Fill adds rows to an existing table of the same name, so without this every repaint
        ' would append another copy of each row and the total would grow.
        myDataset.Tables.Clear()

        myAdapter.SelectCommand.CommandText = "Select * from tblSite"
        myAdapter.Fill(myDataset, "tblSite")

        ' The flat rows come through this PrintID's entries joined on CariID, so several entries
        ' for one flat repeat the row; only the first row is read below.
        myAdapter.SelectCommand.CommandText = "SELECT dbo.tblDaire.* FROM dbo.tblDaire INNER JOIN dbo.tblPara ON dbo.tblDaire.DaireID = dbo.tblPara.CariID Where PrintID=" & HareketID
        myAdapter.Fill(myDataset, "tblCari")

        ' EvrakNo falls back to ParaID when BelgeNo is null, and Tipi gives null for any OdemeTipi
        ' outside 1 to 4. Miktar already includes Iskonto, so both the row amounts and the total
        ' show the two added together.
        myAdapter.SelectCommand.CommandText = "SELECT     dbo.tblPara.Tarih, ISNULL(dbo.tblPara.BelgeNo, dbo.tblPara.ParaID) AS EvrakNo, dbo.tblUyeDefteri.BorcTipi + ' ' + dbo.tblUyeDefteri.Aciklama as BorcTipi, CASE OdemeTipi WHEN 1 THEN 'Nakit ' WHEN 2 THEN 'Çek ' WHEN 3 THEN 'Senet ' WHEN 4 THEN 'Kredi Kartı ' END AS Tipi, dbo.tblPara.Miktar + dbo.tblPara.Iskonto AS Miktar, ISNULL(dbo.tblPara.Aciklama, '') AS Aciklama, dbo.tblPara.Cikis,PrintID FROM dbo.tblPara INNER JOIN dbo.tblUyeDefteri ON dbo.tblPara.IslemID = dbo.tblUyeDefteri.IslemID Where PrintID=" & HareketID
        myAdapter.Fill(myDataset, "tblPara")



        Dim SmallFont As Font = New Font("Courier New", 9)

        Dim MediumFont As Font = New Font("Courier New", 12)

        Dim BlackBrush As New System.Drawing.SolidBrush(Color.Black)

        ' Each font's line height drives the vertical spacing below, so changing a font size moves
        ' every row.
        Dim smallNum As SizeF = e.Graphics.MeasureString("W", SmallFont)

        Dim mediumNum As SizeF = e.Graphics.MeasureString("W", MediumFont)

        Dim sfTopLeft As New StringFormat

        Dim sfTopLeftNoClip As New StringFormat(StringFormatFlags.NoClip)

        Dim sfTopRight As New StringFormat()

        Dim sfBottomCenter As New StringFormat()

        sfTopRight.Alignment = StringAlignment.Far
        sfBottomCenter.Alignment = StringAlignment.Center

        Dim rcFooter As New RectangleF(10, 55, Me.Width - 40, mediumNum.Height)

        Dim rcDate As New RectangleF(10, 85, Me.Width - 60, smallNum.Height)

        Dim rcName As New RectangleF(10, rcDate.Y + rcDate.Height + 5, Me.Width - 60, smallNum.Height)
        ' Date, period and number stack on the right: with a 14-pixel line they sit at 85, 104 and
        ' 118. Their right edge is Me.Width - 50, so a narrower form pulls them left.
        Dim rcNumber As New RectangleF(10, rcDate.Y + rcName.Height + rcDate.Height + 5, Me.Width - 60, smallNum.Height)

        ' Each column starts 10 pixels after the previous one ends, at X 10, 110, 320, 430 and
        ' 550, so the table ends at 770, where the dashed rules stop.
        Dim Cell1 As New RectangleF(10, 160, 90, smallNum.Height)
        Dim Cell2 As New RectangleF(Cell1.X + Cell1.Width + 10, 160, 200, smallNum.Height)
        Dim Cell3 As New RectangleF(Cell2.X + Cell2.Width + 10, 160, 100, smallNum.Height)
        Dim Cell4 As New RectangleF(Cell3.X + Cell3.Width + 10, 160, 110, smallNum.Height)
        Dim Cell5 As New RectangleF(Cell4.X + Cell4.Width + 10, 160, 220, smallNum.Height)

        ' The heading depends only on the first entry's Cikis flag: True gives "Tediye Makbuzu",
        ' anything else "Tahsilat Makbuzu".
        e.Graphics.DrawString(IIf(myDataset.Tables("tblPara").Rows(0)("Cikis"), "Tediye Makbuzu", "Tahsilat Makbuzu"), MediumFont, BlackBrush, rcFooter, sfBottomCenter)

        e.Graphics.DrawString("Tarih : " & Now.ToShortDateString, SmallFont, BlackBrush, rcDate, sfTopRight)

        e.Graphics.DrawString("Evrak No : " & myDataset.Tables("tblPara").Rows(0)("PrintID"), SmallFont, BlackBrush, rcNumber, sfTopRight)

        With myDataset.Tables("tblSite").Rows(0)
            e.Graphics.DrawString(.Item("SiteAdi"), SmallFont, BlackBrush, 10, 10, sfTopLeft)

            e.Graphics.DrawString(.Item("Telefon") & " / " & .Item("Adres"), SmallFont, BlackBrush, 10, 10 + smallNum.Height + 5, sfTopLeft)

        End With

        With myDataset.Tables("tblCari").Rows(0)

            ' These labels only carry the text that CalculatePeriodRemainder leaves in them; they
            ' are never added to the form.
            Dim PeriodStart As New Label
            Dim PeriodEnd As New Label

            '*--- Devam edildiği dönem aralığını hesaplıyoruz
            CalculatePeriodRemainder(.Item("DaireID"), PeriodStart, PeriodEnd)

            e.Graphics.DrawString(PeriodStart.Text & " " & PeriodEnd.Text, SmallFont, BlackBrush, rcName, sfTopRight)

            e.Graphics.DrawString("T.C. Kimlik No :" & .Item("KimlikNo").ToString, SmallFont, BlackBrush, 10, 85, sfTopLeft)

            e.Graphics.DrawString("Yetkili Adı    :" & .Item("DaireSahibi").ToString, SmallFont, BlackBrush, 10, 85 + smallNum.Height + 5, sfTopLeft)

            e.Graphics.DrawString("Telefon/Adres  :" & .Item("EvTel").ToString & " / " & DaireAdresi(.Item("DaireID")), SmallFont, BlackBrush, 10, 85 + 2 * smallNum.Height + 10, sfTopLeft)
        End With

        e.Graphics.DrawString("Evrak No", SmallFont, BlackBrush, Cell1, sfTopLeft)
        e.Graphics.DrawString("Konusu", SmallFont, BlackBrush, Cell2, sfTopLeft)
        e.Graphics.DrawString("Tipi", SmallFont, BlackBrush, Cell3, sfTopLeft)
        e.Graphics.DrawString("Miktar", SmallFont, BlackBrush, Cell4, sfTopRight)
        e.Graphics.DrawString("Açıklama", SmallFont, BlackBrush, Cell5, sfTopLeft)


        Dim dashedPen As New Pen(System.Drawing.Color.Black)

        ' Draw line using dashed line.
        e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
        dashedPen.DashCap = System.Drawing.Drawing2D.DashCap.Round
        dashedPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        ' Lengths are in pen widths: a 4-unit dash, 2-unit gap, 1-unit dash and 3-unit gap repeat
        ' along the line.
        dashedPen.DashPattern = New Single(3) {4, 2, 1, 3}

        ' The same two-point array draws both rules; its points are overwritten for the closing
        ' one.
        Dim points() As Point = New Point(1) {}

        points(0) = New Point(10, 180)
        points(1) = New Point(Cell5.Width + Cell5.X, 180)

        e.Graphics.DrawLines(dashedPen, points)

        Dim CellY As Integer = 0

        Dim BasY As Integer = 165

        With myDataset.Tables("tblPara")
            For m As Byte = 0 To .Rows.Count - 1

                ' Rows are one line height plus 15 pixels apart; with a 14-pixel line, row 0 lands
                ' at 165 + 29 - 15 = 179 and row 1 at 208.
                CellY = BasY + ((m + 1) * Cell1.Height + (m + 1) * 15) - 15

                '*--- Hücrenin genişliği ve dikey pozisyonunu ayarlıyoruz.
                Cell2 = New RectangleF(Cell2.X, CellY, 200, Cell1.Height * 2)
                ' Both text columns are two lines high and drawn with NoClip, so a long BorcTipi
                ' or Aciklama wraps onto a second line instead of being cut off.
                Cell5 = New RectangleF(Cell5.X, CellY, 220, Cell1.Height * 2)

                e.Graphics.DrawString(.Rows(m)("EvrakNo").ToString, SmallFont, BlackBrush, Cell1.X, CellY, sfTopLeft)
                e.Graphics.DrawString(.Rows(m)("BorcTipi").ToString, SmallFont, BlackBrush, Cell2, sfTopLeftNoClip)
                e.Graphics.DrawString(.Rows(m)("Tipi").ToString, SmallFont, BlackBrush, Cell3.X, CellY, sfTopLeft)

                '*--- Miktarı sağa hizalı olarak yazdır.
                Cell4.Y = CellY
                ' Cell4 keeps X 430 and width 110, so amounts end at 540 under the right-aligned
                ' Miktar heading, with two decimals in the current culture's format.
                e.Graphics.DrawString(Format(.Rows(m)("Miktar"), "N2"), SmallFont, BlackBrush, Cell4, sfTopRight)

                e.Graphics.DrawString(.Rows(m)("Aciklama").ToString, SmallFont, BlackBrush, Cell5, sfTopLeftNoClip)

            Next
        End With

        ' After the loop, Cell2.Y and Cell4.Y both hold the last row's Y, so the closing rule lies
        ' 30 pixels below the last row.
        points(0) = New Point(10, Cell2.Y + 30) : points(1) = New Point(Cell5.Width + Cell5.X, Cell4.Y + 30)

        e.Graphics.DrawLines(dashedPen, points)

        ' Sharing Cell4's X and width right-aligns the total with the amount column, 3 pixels
        ' under the closing rule.
        Dim ToplamRect As New RectangleF(Cell4.X, Cell2.Y + 33, 110, smallNum.Height)

        ' Sums Miktar over every fetched entry; the result is converted to Decimal on assignment.
        Dim dblToplam As Decimal = myDataset.Tables("tblPara").Compute("Sum(Miktar)", "")

        e.Graphics.DrawString("Toplam : " & Format(dblToplam, "N2").ToString, SmallFont, BlackBrush, ToplamRect, sfTopRight)


        e.Graphics.DrawString("Teslim Eden", New Font("Courier New", 9, FontStyle.Underline), BlackBrush, 150, ToplamRect.Y + ToplamRect.Height + 15)
        e.Graphics.DrawString("Teslim Alan", New Font("Courier New", 9, FontStyle.Underline), BlackBrush, 550, ToplamRect.Y + ToplamRect.Height + 15)


    End Sub

    ''' <summary>
    ''' Every repaint reruns the three queries before drawing.
    ''' </summary>
    Private Sub Test_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        PrintTahsilatTediye(e)

    End Sub

    Private Sub Test_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub pdDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdDocument.PrintPage
        ' Mono's printing leaves out text drawn into a layout rectangle: the page is drawn on a
        ' bitmap, as on the screen (as wide as this form, whose width places the date and number),
        ' and the bitmap is printed across the page.
        Using page As New Bitmap(Me.Width, Me.Width * e.PageBounds.Height \ e.PageBounds.Width), g As Graphics = Graphics.FromImage(page)
            ' The bitmap keeps the page's proportions: a form 800 wide on an 850 by 1100 page
            ' gives 800 by 1035 after integer division. Clearing it to white gives a paper
            ' background, since a new bitmap starts transparent.
            g.Clear(Color.White)
            ' The receipt code reads only e.Graphics, so the margin rectangle passed here does not
            ' change the layout.
            PrintTahsilatTediye(New PaintEventArgs(g, e.MarginBounds))
            ' Stretching over the full page bounds ignores the margins; because the bitmap shares
            ' the page's aspect ratio, text scales evenly.
            e.Graphics.DrawImage(page, New Rectangle(0, 0, e.PageBounds.Width, e.PageBounds.Height))
        End Using
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim rDialog As DialogResult


        ' Cancel in the setup dialog stops before anything prints.
        rDialog = psSetup.ShowDialog()

        If rDialog = DialogResult.Cancel Then
            Exit Sub
        End If

        ' PrintPage never sets HasMorePages, so each print produces a single page.
        pdDocument.Print()
    End Sub

    Private Sub ShowLineAndAlignment(ByVal e As System.Windows.Forms.PaintEventArgs)

        ' Draws an 80 by 80 outline at (40, 40) and red text anchored at its top-left corner,
        ' without clipping to the box.
        Dim rect As New Rectangle(New Point(40, 40), New Size(80, 80))
        ' Make a string format that doesn't clip.
        Dim sf_noclip As New StringFormat(StringFormatFlags.NoClip)
        Dim sf_top_Far As StringFormat
        ' The copy is taken before sf_noclip's alignments are set, so it keeps only the NoClip
        ' flag, and its own alignment changes leave sf_noclip untouched.
        sf_top_Far = New StringFormat(sf_noclip)

        ' Left aligns text at top.
        sf_noclip.LineAlignment = StringAlignment.Near
        sf_noclip.Alignment = StringAlignment.Near

        ' Align so the text ends just under the center of the 1-pixel line.
        sf_top_Far.LineAlignment = StringAlignment.Center
        sf_top_Far.Alignment = StringAlignment.Far

        ' show bounding rectangle
        e.Graphics.DrawRectangle(Pens.Black, rect)

        ' Draw some text.

        e.Graphics.DrawString("Showing Format1 asdfdfds dsdsf ", Font, Brushes.Red, rect, sf_noclip)


    End Sub

End Class
