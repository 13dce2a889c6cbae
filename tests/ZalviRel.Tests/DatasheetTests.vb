Imports System.Diagnostics

''' <summary>
''' Print and Save to PDF after a calculation. Printed pages land as PDF files in ~/PDF (the CUPS PDF
''' queue) and the saved datasheet on the Desktop; both are read back with pdftotext.
''' </summary>
Public Class DatasheetTests

    ''' <summary>
    ''' The save test expects the datasheet file in this folder.
    ''' </summary>
    Private Shared ReadOnly Desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

    ''' <summary>
    ''' Runs pdftotext with -layout and "-" as the output, so the page text arrives on standard
    ''' output; the path is quoted so that spaces in it survive.
    ''' </summary>
    Private Shared Function TextOf(pdf As String) As String
        Using reader As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {
                .UseShellExecute = False, .RedirectStandardOutput = True})
            Return reader.StandardOutput.ReadToEnd()
        End Using
    End Function

    ''' <summary>
    ''' Combines fixed labels of the AD800E sheet with the capacity and outlet humidity copied from
    ''' the form, so the PDF must agree with what the window calculated.
    ''' </summary>
    Private Shared Sub AssertDatasheet(text As String, main As ZalviRel.FormMain, project As String)
        Assert.Contains("Project name: " & project, text)
        Assert.Contains("Dehumidifier: AD800E", text)
        Assert.Contains("Technical data:", text)
        Assert.Contains("400Vac/3Ph/50Hz", text)
        Assert.Contains("Capacity: " & main.TxtCapacity.Text.Trim() & " Kg/h", text)
        Assert.Contains(main.TxtOutXPro.Text.Trim() & " g/Kg", text)
    End Sub

    <Fact>
    Public Sub PrintsOnePageWithTheDatasheet()
        Dim printed As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Files already in the queue's folder are the baseline, so the first new file after
        ' printing is this test's page.
        Dim before As String() = If(Directory.Exists(printed), Directory.GetFiles(printed), {})
        Ui.Run(Sub()
                   Dim main As ZalviRel.FormMain = MainWindowTests.Calculated(6, Sub(m) m.TxtProjectName.Text = "PrintTest")
                   main.PrintDocument1.PrinterSettings.PrinterName = "PDF"
                   main.PrintDocument1.Print()
                   ' The queue writes the page a little later: wait until its file stops growing.
                   Dim page As String = Nothing, size As Long = -1
                   For wait As Integer = 1 To 100
                       Threading.Thread.Sleep(300)
                       page = If(Directory.Exists(printed), Directory.GetFiles(printed).Except(before).FirstOrDefault(), Nothing)
                       If page Is Nothing Then Continue For
                       ' Two equal positive sizes in a row, 300 ms apart, count as finished, while
                       ' an empty file keeps the loop waiting. After 100 tries, about 30 s, the
                       ' loop ends with whatever page it found.
                       If New FileInfo(page).Length = size AndAlso size > 0 Then Exit For
                       size = New FileInfo(page).Length
                   Next
                   Assert.NotNull(page)
                   AssertDatasheet(TextOf(page), main, "PrintTest")
               End Sub)
    End Sub

    <Fact>
    Public Sub SavesThePdfOnTheDesktopAndNeverOverwritesIt()
        Dim pdf As String = Path.Combine(Desktop, "AD800_PdfTest.pdf")
        ' Deleting the file first makes the first click take the plain create path rather than the
        ' already-exists one.
        File.Delete(pdf)
        Ui.Run(Sub()
                   Dim main As ZalviRel.FormMain = MainWindowTests.Calculated(6, Sub(m) m.TxtProjectName.Text = "PdfTest")
                   main.ButtonPDF.PerformClick()
                   Assert.Equal({"The PDF File has been created on the Desktop" & vbCrLf & "File name: AD800_PdfTest"}, Ui.Messages)
                   AssertDatasheet(TextOf(pdf), main, "PdfTest")

                   ' Kept to prove that the second click did not rewrite the file.
                   Dim written As Date = File.GetLastWriteTimeUtc(pdf)
                   Ui.Messages.Clear()
                   main.ButtonPDF.PerformClick()
                   Assert.Equal("The PDF File (AD800_PdfTest) it already exists", Ui.Messages.First())
                   Assert.Equal(2, Ui.Messages.Count) ' the save dialog, cancelled
                   Assert.Equal(written, File.GetLastWriteTimeUtc(pdf))

                   ' FileShare.None keeps the file locked while the third click runs, which the
                   ' form should report as already open.
                   Using held As New FileStream(pdf, FileMode.Open, FileAccess.Read, FileShare.None)
                       Ui.Messages.Clear()
                       main.ButtonPDF.PerformClick()
                   End Using
                   Assert.StartsWith("The PDF File (AD800_PdfTest) it already Open.", Ui.Messages.Single())
               End Sub)
    End Sub

End Class
