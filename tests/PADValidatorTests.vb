''' <summary>
''' Checks the PAD file validation tool: Validate opens the tool, enters the URL, clicks Validate,
''' and returns the editor's text once it holds any. A valid file's report is shown between the
''' tool's own header and footer, and an empty URL gives the failure page.
''' </summary>
Public Class PADValidatorTests

    Private Shared Function Validate(ByVal form As frmMain, ByVal url As String) As String
        Dim validator As PADValidator = CType(OpenTool(form, "PAD file validation"), PADValidator)
        validator.txtURL.Text = url
        validator.cmdValidate.PerformClick()
        ' The editor starts empty, so any text at all means the answer has arrived.
        WaitFor(Function() validator.AxDHTMLEdit.Text <> "")
        Return validator.AxDHTMLEdit.Text
    End Function

    ''' <summary>The report is cut from "Validation Report for" to just before "PAD, PADGen, and PADKit".</summary>
    <Fact>
    Public Sub ValidationShowsTheHeaderTheServicesReportAndTheFooter()
        WithMainForm(
            Sub(form)
                Dim page As String = Validate(form, PadUrl("mypad.xml"))
                Assert.StartsWith("<HTML><HEAD><TITLE>PAD file validation</TITLE>", page)
                ' The "\n" before the report comes from the tool's own header.
                Assert.Contains("</P>" & vbLf & "<BR>Validation Report for " & PadUrl("mypad.xml") & "<UL><LI>The PAD file is valid.</UL></FONT></P></CENTER><P>Fix what", page)
                Assert.DoesNotContain("PAD validation service", page)
            End Sub)
    End Sub

    <Fact>
    Public Sub AnAnswerWithoutAReportShowsTheErrorPage()
        WithMainForm(
            Sub(form)
                Assert.Contains("<TITLE>PAD file validation failed</TITLE>", Validate(form, ""))
            End Sub)
    End Sub

End Class
