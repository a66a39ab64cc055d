''' <summary>
''' Prints two kinds of output: a text report read line by line from section files in the
''' application folder, and a scaled drawing built from shared data. The report path creates one
''' PrintDocument per checked box, opens that section's file into LetturaFile, and lets the
''' PrintPage handler read from it until the stream ends. The Pagina and PièPagina fields carry page
''' state across those handler calls. The drawing path previews and then prints the form's
''' PrintDocument. Page settings chosen in cmdImpostaStampante_Click reach both paths through that
''' same PrintDocument.
''' </summary>
Friend Class frmStampa
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Opened by cmdStampa_Click before each Print and read and closed by the page handlers. Print
    ''' blocks until every page is produced, so each reader is fully consumed before the next
    ''' section replaces it.
    ''' </summary>
    Dim LetturaFile As System.IO.StreamReader
    ''' <summary>
    ''' Footer page number: Sezioni_PrintPage increments it once per page, and cmdStampa_Click
    ''' resets it to 0 after each section job.
    ''' </summary>
    Dim Pagina As Integer = 0
    ''' <summary>
    ''' Footer text for the section currently printing, set before each job.
    ''' </summary>
    Dim PièPagina As String

    Private Sub cmdChiudi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub
    
    ''' <summary>
    ''' On OK, copies the chosen paper, margins and printer to the form's PrintDocument, which the
    ''' drawing prints from and each report job copies its page settings from. Cancelling changes
    ''' nothing.
    ''' </summary>
    Private Sub cmdImpostaStampante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImpostaStampante.Click

        'Imposta e visualizza le pagine
        On Error GoTo err_cmdImpostaStampante_Click

        ' Converts margins shown in millimetres to and from the hundredths of an inch that
        ' PageSettings stores.
        PageSetupDialog.EnableMetric = True
        PageSetupDialog.Document = Me.PrintDocument

        If PageSetupDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintDocument.DefaultPageSettings = PageSetupDialog.PageSettings
            PrintDocument.PrinterSettings = PageSetupDialog.PrinterSettings
            ' PrintDialog gets the same printer, so the report's printer dialog opens on it.
            PrintDialog.PrinterSettings = PageSetupDialog.PrinterSettings
        End If


        Exit Sub

err_cmdImpostaStampante_Click:
        ' Any error from the dialog lands here and is reported with its number. No further
        ' settings are applied.
        MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Critical, "PEFS")

    End Sub

    ''' <summary>
    ''' Each checked box becomes a separate print job, in fixed order: the cover page first, then
    ''' Check(0) through Check(4).
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStampa.Click
        'Stampa il tabulato in formato testo, sezione per sezione

        Dim MyFiles(5) As String
        ' Index 0 is the cover page and indices 1 to 5 belong to Check(0) to Check(4). A missing
        ' file makes the StreamReader constructor throw into the Catch.
        MyFiles(0) = My.Application.Info.DirectoryPath & "\primapagina.rtf"
        MyFiles(1) = My.Application.Info.DirectoryPath & "\sezione01.rtf"
        MyFiles(2) = My.Application.Info.DirectoryPath & "\sezione02.rtf"
        MyFiles(3) = My.Application.Info.DirectoryPath & "\sezione03.rtf"
        MyFiles(4) = My.Application.Info.DirectoryPath & "\sezione04.rtf"
        MyFiles(5) = My.Application.Info.DirectoryPath & "\sezione05.rtf"

        Try

            ' Cancelling the printer dialog prints nothing at all.
            If PrintDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                If primapagina.CheckState = CheckState.Checked Then
                    ' AddHandler adds a handler rather than replacing one, so a fresh document per
                    ' job keeps exactly one PrintPage handler attached.
                    Dim prtdoc0 As New System.Drawing.Printing.PrintDocument
                    prtdoc0.PrinterSettings = PrintDialog.PrinterSettings
                    ' The printer comes from PrintDialog, while paper and margins come from the
                    ' page setup stored on the form's PrintDocument.
                    prtdoc0.DefaultPageSettings = PrintDocument.DefaultPageSettings
                    ' The reader must be open before Print, because the handler reads from it on
                    ' the very first page.
                    LetturaFile = New System.IO.StreamReader(MyFiles(0), System.Text.Encoding.UTF8)
                    AddHandler prtdoc0.PrintPage, AddressOf Sezione0_PrintPage
                    prtdoc0.DocumentName = System.IO.Path.GetFileName(MyFiles(0))
                    ' The cover handler puts everything on one page, with no footer and no page
                    ' number.
                    prtdoc0.Print()
                End If

                If Check(0).CheckState = CheckState.Checked Then
                    ' Set before Print because Sezioni_PrintPage draws it on every page of this
                    ' section.
                    PièPagina = "sezioni: 1 - 2 - 3"
                    Dim prtdoc1 As New System.Drawing.Printing.PrintDocument
                    prtdoc1.PrinterSettings = PrintDialog.PrinterSettings
                    prtdoc1.DefaultPageSettings = PrintDocument.DefaultPageSettings
                    LetturaFile = New System.IO.StreamReader(MyFiles(1), System.Text.Encoding.UTF8)
                    AddHandler prtdoc1.PrintPage, AddressOf Sezioni_PrintPage
                    prtdoc1.DocumentName = System.IO.Path.GetFileName(MyFiles(1))
                    prtdoc1.Print()
                    ' Reset after Print returns, so the next section numbers its pages from 1
                    ' again.
                    Pagina = 0
                End If

                If Check(1).CheckState = CheckState.Checked Then
                    ' Same steps as above; only the footer text and the file index differ.
                    PièPagina = "sezione 4"
                    Dim prtdoc2 As New System.Drawing.Printing.PrintDocument
                    prtdoc2.PrinterSettings = PrintDialog.PrinterSettings
                    prtdoc2.DefaultPageSettings = PrintDocument.DefaultPageSettings
                    LetturaFile = New System.IO.StreamReader(MyFiles(2), System.Text.Encoding.UTF8)
                    AddHandler prtdoc2.PrintPage, AddressOf Sezioni_PrintPage
                    prtdoc2.DocumentName = System.IO.Path.GetFileName(MyFiles(2))
                    prtdoc2.Print()
                    Pagina = 0
                End If

                If Check(2).CheckState = CheckState.Checked Then
                    PièPagina = "sezione 5.1"
                    Dim prtdoc3 As New System.Drawing.Printing.PrintDocument
                    prtdoc3.PrinterSettings = PrintDialog.PrinterSettings
                    prtdoc3.DefaultPageSettings = PrintDocument.DefaultPageSettings
                    LetturaFile = New System.IO.StreamReader(MyFiles(3), System.Text.Encoding.UTF8)
                    AddHandler prtdoc3.PrintPage, AddressOf Sezioni_PrintPage
                    prtdoc3.DocumentName = System.IO.Path.GetFileName(MyFiles(3))
                    prtdoc3.Print()
                    Pagina = 0
                End If

                If Check(3).CheckState = CheckState.Checked Then
                    PièPagina = "sezione 5.2"
                    Dim prtdoc4 As New System.Drawing.Printing.PrintDocument
                    prtdoc4.PrinterSettings = PrintDialog.PrinterSettings
                    prtdoc4.DefaultPageSettings = PrintDocument.DefaultPageSettings
                    LetturaFile = New System.IO.StreamReader(MyFiles(4), System.Text.Encoding.UTF8)
                    AddHandler prtdoc4.PrintPage, AddressOf Sezioni_PrintPage
                    prtdoc4.DocumentName = System.IO.Path.GetFileName(MyFiles(4))
                    prtdoc4.Print()
                    Pagina = 0
                End If

                If Check(4).CheckState = CheckState.Checked Then
                    PièPagina = "sezione 6"
                    Dim prtdoc5 As New System.Drawing.Printing.PrintDocument
                    prtdoc5.PrinterSettings = PrintDialog.PrinterSettings
                    prtdoc5.DefaultPageSettings = PrintDocument.DefaultPageSettings
                    LetturaFile = New System.IO.StreamReader(MyFiles(5), System.Text.Encoding.UTF8)
                    AddHandler prtdoc5.PrintPage, AddressOf Sezioni_PrintPage
                    prtdoc5.DocumentName = System.IO.Path.GetFileName(MyFiles(5))
                    prtdoc5.Print()
                    Pagina = 0
                End If


            End If

        Catch ex As Exception
            ' An exception stops the remaining sections; jobs already sent stay printed, and the
            ' section file being read is closed.
            If LetturaFile IsNot Nothing Then LetturaFile.Close()
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Draws the application-folder image at the top-left corner, then three heading lines in the
    ''' large font starting 80 units below the top margin, then the remaining lines in the smaller
    ''' font. HasMorePages is left at its default False, so all lines go on this one page.
    ''' </summary>
    Private Sub Sezione0_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'Stampa la prima pagina con logo e titolo

        Dim fnt As New Font("Arial Black", 12, FontStyle.Bold)
        Dim fnt2 As New Font("Courier New", 9, FontStyle.Bold)
        Dim line As String = Nothing
        ' Int16 means CShort rounds the position after every line. With fHt2 = 14.2, each step
        ' adds 14, so the fraction is lost on every line.
        Dim yPos As Int16

        Dim fHt As Single = fnt.GetHeight(e.Graphics)
        Dim fHt2 As Single = fnt2.GetHeight(e.Graphics)
        'assing some variables to determine margin placement
        Dim leftMargin As Single = e.MarginBounds.Left
        Dim topMargin As Single = e.MarginBounds.Top

        'Formatta la prima pagina
        yPos = CShort(topMargin + 80)
        e.Graphics.RenderingOrigin = New System.Drawing.Point(leftMargin, topMargin)
        ' Image.FromFile throws if the file is absent. The exception leaves Print and ends up in
        ' cmdStampa_Click's Catch.
        e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "pefs.bmp")), leftMargin, topMargin, 100, 100)
        line = LetturaFile.ReadLine
        e.Graphics.DrawString(line, fnt, Brushes.Black, leftMargin, yPos)
        yPos = CShort(yPos + fHt)
        line = LetturaFile.ReadLine
        e.Graphics.DrawString(line, fnt, Brushes.Black, leftMargin, yPos)
        yPos = CShort(yPos + fHt)
        line = LetturaFile.ReadLine
        e.Graphics.DrawString(line, fnt, Brushes.Black, leftMargin, yPos)
        yPos = CShort(yPos + fHt)
        ' A post-test loop, so it reads once even when the headings already reached the end. In
        ' that case ReadLine returns Nothing.
        Do
            line = LetturaFile.ReadLine
            e.Graphics.DrawString(line, fnt2, Brushes.Black, leftMargin, yPos)
            yPos = CShort(yPos + fHt2)
        Loop While LetturaFile.EndOfStream() = False

        ' The loop exits only at end of stream, so this closes the reader.
        If (LetturaFile.EndOfStream()) Then
            LetturaFile.Close()
        End If
        fnt.Dispose()
        fnt2.Dispose()

    End Sub

    ''' <summary>
    ''' Called once per page. It draws a header title with a red rule, a footer with PièPagina and
    ''' Pagina, then body lines in the monospace font. Because locals restart on each call, the
    ''' reader's position and Pagina carry over from page to page.
    ''' </summary>
    Private Sub Sezioni_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'stampa con formato libero

        Dim fnt As New Font("Arial Black", 10, FontStyle.Bold)
        Dim fnt2 As New Font("Arial", 9, FontStyle.Regular)
        Dim fnt3 As New Font("Courier New", 8, FontStyle.Regular)
        Dim line As String = Nothing
        Dim lineCount As Int16
        Dim yPos As Int16

        Dim fHtF1 As Single = fnt.GetHeight(e.Graphics)
        Dim fHtF2 As Single = fnt2.GetHeight(e.Graphics)
        Dim fHtF3 As Single = fnt3.GetHeight(e.Graphics)
        'assing some variables to determine margin placement
        Dim leftMargin As Single = e.MarginBounds.Left
        Dim rightMargin As Single = e.MarginBounds.Right
        Dim topMargin As Single = e.MarginBounds.Top
        Dim bottomMargin As Single = e.MarginBounds.Bottom
        Dim pageHeight As Single = e.MarginBounds.Height

        ' Starting at 1 and stopping when lineCount reaches linesPerPage gives at most
        ' linesPerPage - 1 body lines. For example, 5 gives 4 lines.
        lineCount = 1

        'Formatta le pagine
        yPos = CShort(topMargin + 10 + fHtF1)
        e.Graphics.RenderingOrigin = New System.Drawing.Point(leftMargin, topMargin)
        e.Graphics.DrawString("PEFS2019/Vers.3.0", fnt, Brushes.Black, leftMargin, topMargin)
        e.Graphics.DrawLine(Pens.Red, leftMargin, topMargin + fHtF1, rightMargin, topMargin + fHtF1)
        ' Incremented before the footer is drawn, so the first page shows "Pagina 1".
        Pagina += 1

        ' The footer rule and text sit one fnt2 line height above the bottom margin, inside the
        ' margin bounds.
        e.Graphics.DrawLine(Pens.Red, leftMargin, bottomMargin - fHtF2, rightMargin, bottomMargin - fHtF2)
        e.Graphics.DrawString(PièPagina, fnt2, Brushes.Black, leftMargin, bottomMargin - fHtF2)
        e.Graphics.DrawString("Pagina " & Pagina, fnt2, Brushes.Black, rightMargin - 70, bottomMargin - fHtF2)

        'determine how many lines to print per page
        Dim linesPerPage As Int16 = CShort((pageHeight - 10 - fHtF1 - fHtF2) / fHtF3 - 2)
        'print each line of the file
        Do
            line = LetturaFile.ReadLine
            e.Graphics.DrawString(line, fnt3, Brushes.Black, leftMargin, yPos)
            ' CShort rounds halves to even, so with fHtF3 = 12.5 the steps alternate between 13
            ' and 12. For example, 127 becomes 140, then 152.
            yPos = CShort(yPos + fHtF3)
            lineCount = CShort(lineCount + 1)
        Loop While lineCount < linesPerPage And LetturaFile.EndOfStream() = False


        ' True makes PrintDocument raise PrintPage again, and the next call continues from the
        ' reader's current line.
        If (LetturaFile.EndOfStream() = False) Then
            'More pages to print
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            'Just made last page so close the file
        End If
        ' Closes the reader only on the last page, once every line has been read.
        If (LetturaFile.EndOfStream()) Then
            LetturaFile.Close()
        End If
        fnt.Dispose()
        fnt2.Dispose()
        fnt3.Dispose()

    End Sub

    ''' <summary>
    ''' The preview renders the form's PrintDocument through PrintDocument_PrintPage, and printing
    ''' happens only when the preview closes with OK. The scan hooks BarraAnteprima when the preview
    ''' has a ToolBar.
    ''' </summary>
    Private Sub cmdStampaPendio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaPendio.Click

        'Stampa il pendio e la legenda

        Try
            PrintPreviewDialog.Document = Me.PrintDocument
            ' Only the preview's direct children are checked, and the last ToolBar found is the
            ' one kept.
            For Each controllo As Control In PrintPreviewDialog.Controls
                If TypeOf controllo Is ToolBar Then BarraAnteprima = controllo
            Next
            If PrintPreviewDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' PrintPage runs again for this call after the preview has already rendered it, so
                ' the handler must rebuild everything from the shared data on each run and keep no
                ' state between runs. Mono's preview leaves its own print controller on the
                ' document, which would send the pages back to the preview, not to the printer.
                PrintDocument.PrintController = New System.Drawing.Printing.StandardPrintController()
                PrintDocument.Print()
            End If


        Catch ex As Exception
            ' Any error from preview or printing is shown, and nothing is printed after it.
            MessageBox.Show(ex.Message)
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Mono's print preview is a form holding a ToolBar whose print button, the first, prints
    ''' nothing; Windows' preview has no ToolBar. Set again to the same bar, the handler stays
    ''' hooked once.
    ''' </summary>
    Private WithEvents BarraAnteprima As ToolBar

    ''' <summary>
    ''' Any button other than the first is left to the preview's own handling.
    ''' </summary>
    Private Sub BarraAnteprima_ButtonClick(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs) Handles BarraAnteprima.ButtonClick
        ' Closes the preview with OK, so the drawing is printed as Windows' print button does.
        If e.Button Is BarraAnteprima.Buttons(0) Then PrintPreviewDialog.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Draws one page from shared values. HasMorePages is never set, so the drawing always fits on
    ''' a single page.
    ''' </summary>
    Private Sub PrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage

        'definizione dele variabili
        Dim X1image As Single
        Dim X2image As Single
        Dim scale As Single
        Dim sez As Int16
        Dim L3 As Int16
        Dim Y As Single
        Dim fnt As Font
        Dim fntX As Font
        Dim Z1 As Single
        Dim Z2 As Single
        Dim LENGTHbx As Single
        Dim LENGTHbz As Single
        Dim pageHeight As Single
        Dim pageWidth As Single
        Dim leftMargin As Single
        Dim topMargin As Single
        Dim line As String = Nothing
        Dim size As SizeF
        Dim fil_grigia, mg, mgr, mr, mg2 As Pen
        Dim msc As Pen

        'Dimensiona i dati in X e Z e distanza dai bordi della pagina
        X1image = -MX / 50
        X2image = MX + MX / 50
        Z1 = -MZ / 50
        Z2 = MZ + MZ / 50
        LENGTHbx = X2image - X1image
        LENGTHbz = Z2 - Z1

        'Dimensiona i margin placement
        leftMargin = e.MarginBounds.Left
        topMargin = e.MarginBounds.Top
        pageHeight = e.MarginBounds.Height
        pageWidth = e.MarginBounds.Width

        line = Nothing
        e.Graphics.RenderingOrigin = New System.Drawing.Point(leftMargin, topMargin)

        'Condizione per definire la proporzione

        If (pageWidth / pageHeight) > (LENGTHbx / LENGTHbz) Then
            scale = pageHeight / LENGTHbz
        Else

            scale = pageWidth / LENGTHbx
        End If


        ' Translation is prepended after scaling, so a data point p lands at p*scale + margin.
        ' Data 0 therefore sits at the margin corner, and the padding appears as spare room on the
        ' far side: 1000*0.625 = 625 of the 650 width.
        e.Graphics.ScaleTransform(scale, scale)
        e.Graphics.TranslateTransform(leftMargin / scale, topMargin / scale)

        'create pen
        fil_grigia = New Pen(Color.Gray, 1)
        msc = New Pen(Color.DarkGray, 1)
        mgr = New Pen(Color.Blue, 1)
        mr = New Pen(Color.Red, 1)
        mg = New Pen(Color.Green, 1)
        mg2 = New Pen(Color.LightGray, 1)

        'create font
        fnt = New Font("Arial", 8 / scale)
        fntX = New Font("Arial", 10 / scale)

        size = New SizeF()

        'Mette una corice di linee di metro in metro
        e.Graphics.DrawRectangle(msc, 0.0F, 0.0F, MX, MZ)

        'comando solo di visualizzazione che geda sul perimetro di stampa
        For Y = 0.0F To MZ - 150 Step 100.0F
            e.Graphics.DrawLine(msc, 0.0F, Y, MX, Y)
        Next

        'Traccia le colonne tra profilo del terreno e superficie di scorrimento
        For L3 = 1 To n
            e.Graphics.DrawLine(fil_grigia, X(L3), za(L3), X(L3), zb(L3))
        Next L3

        'Dimensiona la decina
        Y = 100.0F
        Do
            e.Graphics.DrawLine(mg2, 0.0F, Y, MX, Y)
            Y = Y + 100.0F
        Loop While Y < MZ

        'Mostra gli sviluppi dei profili dol terreno
        For sez = 1 To n - 1
            If UltimoStrato >= 1 Then e.Graphics.DrawLine(Pens.Black, X(sez), zs1(sez), X(sez + 1), zs1(sez + 1))
            If UltimoStrato >= 2 Then e.Graphics.DrawLine(Pens.Black, X(sez), zs2(sez), X(sez + 1), zs2(sez + 1))
            If UltimoStrato >= 3 Then e.Graphics.DrawLine(Pens.Black, X(sez), zs3(sez), X(sez + 1), zs3(sez + 1))
            If UltimoStrato >= 4 Then e.Graphics.DrawLine(Pens.Black, X(sez), zs4(sez), X(sez + 1), zs4(sez + 1))
            If UltimoStrato >= 5 Then e.Graphics.DrawLine(Pens.Black, X(sez), zs5(sez), X(sez + 1), zs5(sez + 1))
            If UltimoStrato = 6 Then e.Graphics.DrawLine(Pens.Black, X(sez), zs6(sez), X(sez + 1), zs6(sez + 1))
            ' Where qq is positive, the band fills the coordinates from za-50 to za across to the
            ' next X.
            If qq(sez) > 0 Then e.Graphics.FillRectangle(Brushes.Maroon, X(sez), za(sez) - 50, X(sez + 1) - X(sez), 50)
            e.Graphics.DrawLine(mgr, X(sez), zu(sez), X(sez + 1), zu(sez + 1))
            e.Graphics.DrawLine(mr, X(sez), zb(sez), X(sez + 1), zb(sez + 1))
            e.Graphics.DrawLine(mg, X(sez), za(sez), X(sez + 1), za(sez + 1))
        Next sez

        'scrive i valori sugli assi X e Z e i dati generali come coeff.riduzione e resistenza e GdL
        size = e.Graphics.MeasureString("> X " & MX, fnt)

        e.Graphics.DrawString("> X " & MX, fnt, Brushes.Black, MX - size.Width, 0.0F)
        size = e.Graphics.MeasureString("\/ Z " & MZ, fnt)
        e.Graphics.DrawString("\/ Z " & MZ, fnt, Brushes.Black, 0.0F, MZ - size.Height)

        'Description of the earthquake used for the calculations 
        size = e.Graphics.MeasureString("Valori di calcolo: ag=" & ag & "g - Kh=" & Kh & "g", fnt)
        e.Graphics.DrawString("Valori di calcolo: ag=" & ag & "g - Kh=" & Kh & "g", fnt, Brushes.Black, MX - size.Width, MZ - size.Height)

        'Scrive il nome del file dei dati 
        line = "PEFS : " & System.IO.Path.GetFileName(NomeFileInput)
        size = e.Graphics.MeasureString(line, fnt)
        e.Graphics.DrawString(line, fnt, Brushes.Black, 0.0F, MZ + size.Height)

        'traccia la legenda
        size = e.Graphics.MeasureString("XXXXXXXXXXXXXXXXXXXXXXXXXXXX", fnt)
        line = "VERDE : profilo del terreno"
        e.Graphics.DrawString(line, fnt, Brushes.Green, 0.0F, MZ + size.Height * 2)
        line = "ROSSO : superficie di scorrimento"
        e.Graphics.DrawString(line, fnt, Brushes.Red, size.Width, MZ + size.Height * 2)
        line = "AZZURRO : falda d'acqua"
        e.Graphics.DrawString(line, fnt, Brushes.Blue, 0.0F, MZ + size.Height * 3)
        ' Int floors the value, so this truncates to three decimals. For example, 1.23456 gives
        ' 1.234, and -1.23456 gives -1.235.
        line = "COEFF.RESISTENZA CS = " & Int(CS * 1000) / 1000
        e.Graphics.DrawString(line, fnt, Brushes.Black, 0.0F, MZ + size.Height * 5)
        line = "MARRONE : sovraccarico"
        e.Graphics.DrawString(line, fnt, Brushes.Maroon, size.Width, MZ + size.Height * 3)


        'Scrive i numeri di identificazione dei strati
        If UltimoStrato >= 1 Then e.Graphics.DrawString(" 1", fntX, Brushes.Black, 0, zs1(1) / 2)
        If UltimoStrato >= 2 Then e.Graphics.DrawString(" 2", fntX, Brushes.Black, 0, (zs2(1) + zs1(1)) / 2)
        If UltimoStrato >= 3 Then e.Graphics.DrawString(" 3", fntX, Brushes.Black, 0, (zs3(1) + zs2(1)) / 2)
        If UltimoStrato >= 4 Then e.Graphics.DrawString(" 4", fntX, Brushes.Black, 0, (zs4(1) + zs3(1)) / 2)
        If UltimoStrato >= 5 Then e.Graphics.DrawString(" 5", fntX, Brushes.Black, 0, (zs5(1) + zs4(1)) / 2)
        If UltimoStrato = 6 Then e.Graphics.DrawString(" 6", fntX, Brushes.Black, 0, (zs6(1) + zs5(1)) / 2)
        ' The label is drawn only when zu(1) lies inside the frame.
        If zu(1) < MZ Then e.Graphics.DrawString(" Falda", fnt, Brushes.Blue, 0.0F, zu(1))

        ' Only the pens and fonts created in this call are disposed; the shared Pens and Brushes
        ' are left alone.
        fil_grigia.Dispose()
        msc.Dispose()
        mgr.Dispose()
        mr.Dispose()
        mg.Dispose()
        mg2.Dispose()
        fnt.Dispose()
        fntX.Dispose()

    End Sub

    ''' <summary>
    ''' Does nothing; the checkbox state is read only in cmdStampa_Click.
    ''' </summary>
    Private Sub primapagina_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles primapagina.CheckedChanged

    End Sub

End Class
