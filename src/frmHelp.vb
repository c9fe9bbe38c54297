''' <summary>
''' Shows the calculator's help text in a rich text box and lets the user preview it, print it or
''' close the form. The text is built once when the form loads. The preview and print buttons both
''' run PrintDocument1, and its PrintPage handler pages through that same text by keeping a static
''' count of the characters already printed. The resize handler keeps the panels and the text box
''' sized to the form.
''' </summary>
Public Class frmHelp

    ''' <summary>
    ''' Builds the help text by appending one paragraph at a time to RichTextBox1.Text. Most
    ''' paragraphs end with two vbCr characters, which leaves a blank line between them. The two
    ''' coordinate-entry paragraphs end with a single vbCr, so they run on without a gap. Printing
    ''' reads this same text, so anything added here also appears on the printed pages.
    ''' </summary>
    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Form load sub to populate help text

        RichTextBox1.Text = "Welcome to Belsavex Three Point Resection Calculator v1.0." & vbCr & vbCr

        RichTextBox1.Text = RichTextBox1.Text & "The calculator is used to determine the coordinates " & _
        "(Eastings and Northings) of a point, given the two horizontal angles measured between " & _
        "three points of known coordinates from that point." & vbCr & vbCr

        ' Headings are appended as ordinary text, so they take the same formatting as the body.
        ' Setting Text replaces any formatting in the box.
        RichTextBox1.Text = RichTextBox1.Text & "Surveying Theory" & vbCr & vbCr

        RichTextBox1.Text = RichTextBox1.Text & "The Three Point Resection method has the advantage of " & _
        "being able to obtain the coordinates of a point without the need to measure distances " & _
        "– angular measurements only are required.  The three known points must form a triangle " & _
        "- they cannot lie in a straight line – and the unknown point can be located either within " & _
        "or outside this triangle.  The three known points must be correctly identified as being " & _
        "the LEFT, MIDDLE and RIGHT stations as viewed from the unknown point and entered into the " & _
        "calculator accordingly. " & vbCr & vbCr

        RichTextBox1.Text = RichTextBox1.Text & "How to use the Three Point Resection Calculator" & _
        vbCr & vbCr

        RichTextBox1.Text = RichTextBox1.Text & "To use the program simply enter the coordinates " & _
        "(Eastings, Northings) for each of the three known control points, and the angles measured " & _
        "between them at the unknown point." & vbCr & vbCr

        RichTextBox1.Text = RichTextBox1.Text & "Coordinate Entry – it is vital that the known " & _
        "control points be correctly identified and entered as being the LEFT, MIDDLE and RIGHT " & _
        "stations.  When the new point lies outside of the triangle made by the three points, which " & _
        "point is which should be obvious – the LEFT station will be the point furthest to the left " & _
        "when viewed from the new point, the Middle station will be the middle of the three " & _
        "points when viewed from the new point and the RIGHT station will be the point furthest to " & _
        "the right when viewed from the new point.  Confusion can arise however when the new " & _
        "point lies within the triangle formed by the three known control points.  Taking any one " & _
        "point as the starting point, designate this point as LEFT.  Now, turning clockwise at the " & _
        "new point, the next point will be MIDDLE, and finally, still turning clockwise, the last " & _
        "point will be RIGHT." & vbCr

        RichTextBox1.Text = RichTextBox1.Text & "In the Control Point Details panel enter the Station ID (optional), Eastings and Northings " & _
        "for the LEFT, MIDDLE and RIGHT Stations.  If a Station ID is omitted the ID will default to " & _
        "Left, Middle or Right as appropriate." & vbCr

        RichTextBox1.Text = RichTextBox1.Text & "As each pair of coordinates is entered the point will be plotted in the Plot panel." & vbCr & vbCr

        RichTextBox1.Text = RichTextBox1.Text & "Observed Angle Entry – In the Observed Angles From " & _
        "New Point To Control Points panel enter the horizontal angle measured between the LEFT " & _
        "Station and the MIDDLE Station, and the horizontal angle measured between the MIDDLE Station " & _
        "and the RIGHT Station.  Neither of these angles can be greater than 180 degrees and it is " & _
        "not possible to enter values greater than this.  These angles can be entered directly if known, " & _
        "or can be calculated from rounds of angle observations by clicking the Calculate angles from " & _
        "observed data button.  This will open the Angle Observations applet.  To use this applet, " & _
        "firstly enter the horizontal circle reading (HCR) on Face Left to the LEFT Station, then the " & _
        "HCR on Face Left to the MIDDLE Station and finally the HCR on Face Left to the RIGHT Station.  " & _
        "The HCRs on Face Right to the RIGHT, MIDDLE and LEFT Stations will be populated automatically " & _
        "as the corresponding Face Left observation +/- 180 degrees.  These should be edited if " & _
        "required.  From these observations the applet automatically calculates the angle between the " & _
        "LEFT and MIDDLE points and the MIDDLE and RIGHT points.  Click the Add to Data List button to " & _
        "add this round of observations to the data list.  Multiple rounds can be added to the data list " & _
        "and mean values for each of the two angles calculated.  If a round of observations is to be " & _
        "excluded from the mean calculation (e.g. it may contain an observation or booking error but " & _
        "you still wish to have a record of it) ensure that the Include in Overall Mean check box is " & _
        "unchecked before adding the round to the data list.  Once at least one round of observations " & _
        "has been entered to produce an Overall Mean the Return with these values button will be available to " & _
        "click to close the Angle Observations applet and populate the Observed Angles fields with the Overall " & _
        "Mean angles. " & vbCr & vbCr

        RichTextBox1.Text = RichTextBox1.Text & "New Point Coordinates calculation – Once values " & _
        "have been entered for the coordinates of the known points and angles between them at the new " & _
        "point the Click to Calculate Coordinates of New Point button will become available.  Clicking " & _
        "this button will result in the coordinates of the new point being calculated and, if no errors " & _
        "have been encountered, these will be displayed in the Results panel along with the bearing and " & _
        "distance from the new point to each of the known control points.  The new point will also be " & _
        "plotted in the Plot panel." & vbCr & vbCr

        RichTextBox1.Text = RichTextBox1.Text & "Errors – an error message will be displayed if certain " & _
        "conditions are encountered that would produce an incorrect result, for instance if all three " & _
        "known control points lie in a straight line.  If an error message is displayed check that all " & _
        "coordinate and angular data has been entered correctly, and that the known control points have " & _
        "been entered correctly as LEFT, MIDDLE and RIGHT.  " & vbCr & vbCr

        RichTextBox1.Text = RichTextBox1.Text & "Project Details such as Project Title and Date can be " & _
        "added using the Project Details option on the File menu, and the data/results can be printed, " & _
        "saved or a previous calculation loaded using options on this menu also." & vbCr & vbCr

        RichTextBox1.Text = RichTextBox1.Text & "The Pro version of this utility includes the ability to " & _
        "enter angles as rounds of observations.  To enable this feature purchase a license from " & _
        "www.resectiontools.example.  Generate a License Key using the Activation option on the Help " & _
        "menu, and then email this License Key plus you license order number to 3pr_activation@resectiontools.example.  " & _
        "You will then receive via email an Activation Key which can be used to activate the software."

    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged

    End Sub

    ''' <summary>
    ''' Runs once per page. It draws as much of the remaining text as fits in the printable
    ''' rectangle, then sets HasMorePages so that the print job calls it again for whatever is left.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' CharsPrinted survives between PrintPage calls, so each page resumes where the previous one
        ' stopped. It is reset to 0 after the last page, so the next preview or print starts from the
        ' beginning again.
        Static CharsPrinted As Integer

        ' set font
        Dim fnt As New Font("Microsoft Sans Serif", 8.25)


        ' These values are in hundredths of an inch, the unit in which PaperSize and Margins
        ' report their sizes.
        Dim PrintableHeight, PrintableWidth, PrintableX, PrintableY As Integer

        ' The layout comes from the document's default page settings, not from e.PageSettings, so
        ' every page of a job uses the same rectangle.
        With PrintDocument1.DefaultPageSettings

            ' The printable area is the paper minus its margins. For example, an 850 by 1100 sheet
            ' with margins of 100 on every side gives an area 650 wide by 900 high, starting at
            ' (100, 100).
            PrintableHeight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            PrintableWidth = .PaperSize.Width - .Margins.Left - .Margins.Right
            PrintableX = .Margins.Left
            PrintableY = .Margins.Top

        End With
        If PrintDocument1.DefaultPageSettings.Landscape Then
            ' If landscape, then we have to swap the printable width and height or
            ' our column will be less than half the page.  This way we can calculate
            ' widths in "portrait" first then swap if the page is landscape

            Dim a As Integer
            a = PrintableHeight

            PrintableHeight = PrintableWidth
            PrintableWidth = a

        End If

        ' number of lines per page
        Dim LinesPerPage As Integer = PrintableHeight / fnt.Height


        ' This rectangle has the same width and height as the size passed to MeasureString, so
        ' DrawString lays out the same characters that CharsFitted counts.
        Dim PrintArea As New RectangleF(PrintableX, PrintableY, PrintableWidth, PrintableHeight)

        ' Format string to draw string by line, rather than character.
        Dim sf As New StringFormat(StringFormatFlags.LineLimit)

        ' Measure string.
        Dim LinesFilled, CharsFitted As Integer

        ' Mid is 1-based, so CharsPrinted + 1 is the first character not yet printed. With LineLimit,
        ' CharsFitted counts only whole lines that fit, so no line is cut in half at the bottom of
        ' a page. For example, if page one fits 2400 characters, page two starts at Mid(text,
        ' 2401).
        e.Graphics.MeasureString(Mid(RichTextBox1.Text, CharsPrinted + 1), fnt, New SizeF(PrintableWidth, PrintableHeight), sf, CharsFitted, LinesFilled)

        ' Draw text for this page from first character not already printed to last chartacter able to fit
        e.Graphics.DrawString(Mid(RichTextBox1.Text, CharsPrinted + 1), fnt, Brushes.Black, PrintArea, sf)
        ' A new font and string format are created for each page, so both are released here once
        ' the page has been drawn.
        fnt.Dispose()
        sf.Dispose()

        ' For example, take a 5000-character text that fits 2400 characters per page. After the
        ' first page CharsPrinted is 2400, and after the second it is 4800; both are below 5000,
        ' so another page is requested each time. The third page fits the last 200 characters,
        ' which brings CharsPrinted to 5000 and ends the job.
        CharsPrinted = CharsPrinted + CharsFitted

        ' Check for more pages
        If CharsPrinted < Len(RichTextBox1.Text) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            CharsPrinted = 0
        End If

    End Sub

    ''' <summary>
    ''' The fixed offsets keep the text box 30 units narrower and 120 units shorter than the form,
    ''' which leaves room around it inside the form. The panels are stretched to the form's full
    ''' size.
    ''' </summary>
    Private Sub frmHelp_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Panel1.Width = Me.Width
        RichTextBox1.Width = Me.Width - 30
        RichTextBox1.Height = Me.Height - 120
        Panel2.Width = Me.Width
        Panel2.Height = Me.Height
        ' Redraws the text box at its new size straight away, so its text is laid out again for
        ' the new width.
        RichTextBox1.Refresh()
    End Sub

    ''' <summary>
    ''' The preview renders PrintDocument1 through the same PrintPage handler, so a completed
    ''' preview leaves CharsPrinted back at 0.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        PrintPreviewDialog1.AutoScale = False
        ' The preview opens maximised, so a printed page can be read at a useful size.
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized
        ' The current print controller is stored before the dialog opens, so it can be put back
        ' after the preview closes.
        Dim controller As System.Drawing.Printing.PrintController = PrintDocument1.PrintController
        PrintPreviewDialog1.ShowDialog()
        ' Mono's preview leaves its own controller on the document; put the printer's back.
        PrintDocument1.PrintController = controller
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' Printing starts only when the user confirms the dialog. Cancelling prints nothing and
        ' leaves CharsPrinted unchanged.
        If PrintDialog1.ShowDialog = DialogResult.OK Then

            ' Print calls the PrintPage handler once per page until it sets HasMorePages to False.
            ' Because CharsPrinted was reset at the end of the last preview or print, the output
            ' starts from the first character.
            PrintDocument1.Print()

        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Closes only this help form.
        Me.Close()
    End Sub
End Class
