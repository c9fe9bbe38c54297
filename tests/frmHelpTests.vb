''' <summary>
''' Tests of the Quick Help window, each through a frmHelp created and shown as the
''' program does it.
''' </summary>
Public Class frmHelpTests

    ''' <summary>
    ''' Shows the form so its Load handler fills the text before any test reads it; each caller owns
    ''' the returned form and disposes it.
    ''' </summary>
    Private Function ShownForm() As frmHelp
        Dim form As New frmHelp
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub Start_LoadFillsTheHelpTextInOrder()
        Using form = ShownForm()
            Dim text = form.RichTextBox1.Text
            Assert.StartsWith("Welcome to ", text)
            ' The search start moves to each heading found, and the strict > check means each
            ' heading must begin after the previous one, so a missing, reordered or repeated
            ' heading fails.
            Dim at = 0
            For Each heading In {"Surveying Theory", "How to use the Three Point Resection Calculator",
                                 "Coordinate Entry", "Observed Angle Entry", "New Point Coordinates calculation",
                                 "Errors", "Project Details", "The Pro version"}
                Dim found = text.IndexOf(heading, at, StringComparison.Ordinal)
                Assert.True(found > at, heading)
                at = found
            Next
        End Using
    End Sub

    Private Function PreviewPages(form As frmHelp) As Integer
        ' A preview controller renders pages in memory without a printer, so the page count can be
        ' read afterwards.
        Dim controller As New PreviewPrintController
        form.PrintDocument1.PrintController = controller
        form.PrintDocument1.Print()
        Return controller.GetPreviewPageInfo().Length
    End Function

    <Fact>
    Public Sub PrintPreview_PaginatesAndStartsAgainFromTheFirstCharacter()
        Using form = ShownForm()
            ' PaperSize takes hundredths of an inch, so this 4-inch square page forces the text
            ' onto several pages.
            form.PrintDocument1.DefaultPageSettings.PaperSize = New PaperSize("Small", 400, 400)
            Dim first = PreviewPages(form)
            Assert.True(first > 1)
            ' A second run giving the same count shows that printing restarts from the first
            ' character.
            Assert.Equal(first, PreviewPages(form))
        End Using
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindow()
        ' There is no Using block because the Exit button's close disposes the shown form itself.
        Dim form = ShownForm()
        form.ToolStripButton3.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub Resize_CarriesHeaderPanelAndTextBoxAlong()
        Using form = ShownForm()
            form.Size = New Size(700, 600)
            ' At 700 by 600, the header and the lower panel span the full width, while the text
            ' box sits 30 narrower and 120 shorter.
            Assert.Equal(New Size(700, 40), form.Panel1.Size)
            Assert.Equal(New Size(700, 600), form.Panel2.Size)
            Assert.Equal(New Size(670, 480), form.RichTextBox1.Size)
        End Using
    End Sub
End Class
