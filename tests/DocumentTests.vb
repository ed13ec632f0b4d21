Imports calvara.Document
Imports CrystalDecisions.Shared

''' <summary>Against the CUPS PDF printer, the default printer of scripts/services.sh.</summary>
Public Class DocumentTests
    <Fact>
    Public Sub PrintingReadsThePrinterAndItsPapers()
        Assert.Contains("PDF", Printing.InstallPrinters)
        Assert.Equal("PDF", Printing.DefaultPrinterName())
        Dim sizes = Printing.Papersizes("PDF")
        Assert.Contains(sizes, Function(p) p.PaperName = "Executive")
        Assert.Equal("Executive", Printing.Papersize(sizes, "Executive").PaperName)
        ' An unknown paper name falls back to the list's first entry here, but to the printer's
        ' default paper when a printer name is given.
        Assert.Same(sizes(0), Printing.Papersize(sizes, "no such paper"))
        Assert.Equal(Printing.DefaultPapersize("PDF").PaperName, Printing.Papersize("PDF", "no such paper").PaperName)
        Assert.Equal("PDF", Printing.PrinterName(sizes.First(Function(p) p.PaperName = "Executive").RawKind))
        ' A raw kind that matches no paper, -1 here, still yields PDF.
        Assert.Equal("PDF", Printing.PrinterName(-1))
    End Sub

    <Fact>
    Public Sub DefaultPrintOptionsComeFromTheDefaultPrinter()
        ' A new PageSettings takes the default printer's settings, which are the values
        ' DefaultPrintOptions must reproduce.
        Dim settings As New System.Drawing.Printing.PageSettings
        Dim po = PrintOptions.DefaultPrintOptions()
        Assert.Equal("PDF", po.PrinterName)
        Assert.Equal(settings.PaperSize.PaperName, po.Papersize.PaperName)
        Assert.Equal(settings.PaperSize.Width, po.Papersize.Width)
        Assert.Equal(settings.Landscape, po.Papersize.IsLandscape)
        Assert.Equal(settings.Margins.Left, po.Margins.Left)
        ' An empty name falls back to the default printer rather than staying empty.
        po.PrinterName = ""
        Assert.Equal("PDF", po.PrinterName)
    End Sub

    <Fact>
    Public Sub EmptyPrinterNameWithNoPrinterFailsAsNoPrinter()
        ' Mono reads the printers once per domain, and CUPS its server once per thread.
        Environment.SetEnvironmentVariable("CUPS_SERVER", "/nonexistent")
        Try
            ' ApplicationBase points the new domain at the test assembly's folder so that it can
            ' load this class.
            Dim domain = AppDomain.CreateDomain("no printer", Nothing, New AppDomainSetup With {.ApplicationBase = IO.Path.GetDirectoryName(GetType(DocumentTests).Assembly.Location)})
            Dim worker As New Threading.Thread(Sub() domain.DoCallBack(AddressOf SetEmptyPrinterName))
            worker.Start()
            worker.Join()
            ' The callback ran in the other domain, so the result comes back as domain data; only
            ' an InvalidPrinterException sets it to True.
            Assert.Equal(True, domain.GetData("no printer"))
        Finally
            Environment.SetEnvironmentVariable("CUPS_SERVER", Nothing)
        End Try
    End Sub

    Private Shared Sub SetEmptyPrinterName()
        Try
            Dim po As New PrintOptions With {.PrinterName = ""}
        Catch ex As System.Drawing.Printing.InvalidPrinterException
            AppDomain.CurrentDomain.SetData("no printer", True)
        End Try
    End Sub

    <Fact>
    Public Sub SettersKeepEqualValuesAndEqualsComparesAsWritten()
        Dim po As New PrintOptions
        Dim paper = po.Papersize
        Dim margins = po.Margins
        ' Assigning a value equal to the current one keeps the current object, as Assert.Same
        ' shows, so a default Papersize equals one with IsCustom False, and default Margins equal
        ' new ones.
        po.Papersize = New Papersize With {.IsCustom = False}
        po.Margins = New Margins
        Assert.Same(paper, po.Papersize)
        Assert.Same(margins, po.Margins)
        po.Margins = New Margins With {.Top = 5}
        Assert.Equal(5, po.Margins.Top)
        Assert.True(paper.Equals(New Papersize With {.IsCustom = False}))
        Assert.False(paper.Equals(New Papersize With {.IsLandscape = True}))
        Dim other = po.Clone()
        Assert.NotSame(po, other)
        Assert.True(po.Equals(other))
        ' Changing the copy's margin makes the two unequal, which shows Clone copied the margins
        ' rather than sharing them.
        other.Margins.Left = 1
        Assert.False(po.Equals(other))
    End Sub

    <Fact>
    Public Sub DocumentInformationClonesDeeply()
        Dim info As New DocumentInformation With {.Name = "invoice", .ReportFile = "invoice.rpt"}
        info.PrintOptions.Margins.Top = 30
        Dim copy As DocumentInformation = info.Clone()
        Assert.Equal("invoice.rpt", copy.ReportFile)
        Assert.True(info.PrintOptions.Equals(copy.PrintOptions))
        Assert.NotSame(info.PrintOptions, copy.PrintOptions)
    End Sub

    <Fact>
    Public Sub ConverterRoundTripsThroughTheReportEngine()
        Dim po As New PrintOptions With {.PrinterName = "PDF"}
        po.Papersize = Converter.DrawingPapersizeToDocumentPapersize(Printing.Papersize(Printing.Papersizes("PDF"), "Executive"))
        po.Papersize.IsLandscape = True
        po.Margins = New Margins With {.Left = 50, .Top = 100, .Right = 75, .Bottom = 25}
        Dim cry As New CrystalDecisions.CrystalReports.Engine.PrintOptions
        Converter.DocumentPrintOptionsToCryPrintOptions(po, cry)
        Assert.Equal(PaperOrientation.Landscape, cry.PaperOrientation)
        ' 50 hundredths of an inch times 14.4 twips each is 720.
        Assert.Equal(720, cry.PageMargins.Left)
        Dim back As New PrintOptions
        Converter.CryPrintOptionsToDocumentPrintOptions(cry, back)
        ' Each margin survives exactly: 50, 100, 75 and 25 become 720, 1440, 1080 and 360 twips
        ' and come back unchanged.
        Assert.True(po.Equals(back))
    End Sub

    <Fact>
    Public Sub ConverterMapsPapersizesAndUnits()
        Dim drawing = Printing.Papersize(Printing.Papersizes("PDF"), "Executive")
        Dim doc = Converter.DrawingPapersizeToDocumentPapersize(drawing)
        Assert.False(doc.IsCustom)
        ' For a standard paper, the engine's paper value is the drawing paper's raw kind.
        Assert.Equal(drawing.RawKind, Converter.DrawingPapersizeToCryPapersize("PDF", drawing))
        Assert.Equal(drawing.Height, Converter.DocumentPapersizeToDrawingPapersize("PDF", doc).Height)
        Assert.Equal("Executive", Converter.CryPapersizeToDocumentPapersize("PDF", drawing.RawKind).PaperName)
        ' The default unit is hundredths of an inch: 850 is 8.50 inches, and 1000 is 10 inches or
        ' 25.40 cm, both given as two-decimal text.
        Assert.Equal("8.50", Converter.UnitDefaultToInch(850))
        Assert.Equal("25.40", Converter.UnitDefaultToCm(1000))
        Assert.Equal(850, Converter.InchToUnitDefault("8.5"""))
        ' 21 cm is 21 / 2.54 = 8.2677 inches, or 826.77 hundredths, rounded to 827; unit suffixes
        ' in the text are accepted.
        Assert.Equal(827, Converter.CmToUnitDefault("21cm"))
    End Sub
End Class
