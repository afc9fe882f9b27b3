''' <summary>The Help menu.</summary>
Public Class HelpTests

    ''' <summary>
    ''' Each test goes through run, which shows Form1 on the forms' thread before the test body
    ''' starts, and each test closes the window it opened before it ends.
    ''' </summary>
    <Fact>
    Public Sub first_help_item_shows_the_help_page()
        run(Sub()
                Forms.Form1.refhelp.PerformClick()
                Assert.True(Forms.Form3.Visible)
                Assert.True(Forms.Form3.help.Visible)
                Assert.StartsWith("T9002 help", Forms.Form3.help.Text)
                Forms.Form3.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub a_pdf_document_goes_to_the_pdf_view()
        run(Sub()
                ' The file holds only a PDF header and exists only around the click; the Finally
                ' removes it even if the click throws, so the asserts after it check what the
                ' click had already shown.
                File.WriteAllText(Path.Combine("docs", "sysrpl.pdf"), "%PDF-1.4")
                Try
                    Forms.Form1.objhelp.PerformClick()
                Finally
                    File.Delete(Path.Combine("docs", "sysrpl.pdf"))
                End Try
                Assert.True(Forms.Form3.pdf.Visible)
                Assert.False(Forms.Form3.help.Visible)
                Assert.Contains("sysrpl.pdf", Forms.Form3.pdf.Text)
                Forms.Form3.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub html_tools_go_to_the_web_view()
        run(Sub()
                Forms.Form1.html.PerformClick()
                Assert.True(Forms.Form3.web.Visible)
                Assert.False(Forms.Form3.pdf.Visible)
                ' A width of 640 is the size Form3 is expected to take for the web view.
                Assert.Equal(640, Forms.Form3.Width)
                Forms.Form3.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub about_shows_name_and_version()
        run(Sub()
                Forms.Form1.about.PerformClick()
                Assert.True(Forms.AboutBox.Visible)
                Assert.Contains("Version 1.0.0.0", Forms.AboutBox.info.Text)
                ' Clicking ok has to hide the about box, which the next assert checks.
                Forms.AboutBox.ok.PerformClick()
                Assert.False(Forms.AboutBox.Visible)
            End Sub)
    End Sub
End Class
