''' <summary>
''' Needs the CUPS-PDF printer as the default printer (README.md, Printing); it writes to ~/PDF.
''' </summary>
Public Class PrintTests
    <Fact>
    Public Sub PrintSendsALandscapePageToThePrinter()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.StartConnected()
                   ' Printed pages are counted in the PDF folder under the user profile, so a file
                   ' beyond the earlier count shows that the print went out.
                   Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
                   Directory.CreateDirectory(folder)
                   Dim before As Integer = Directory.GetFiles(folder, "*.pdf").Length
                   Ui.Answering(Sub(dialog) Ui.Press(dialog, "OK"), Sub() main.PrintToolStripMenuItem.PerformClick())
                   Ui.WaitFor(Function() Directory.GetFiles(folder, "*.pdf").Length > before)
                   Dim page As String = Directory.GetFiles(folder, "*.pdf").OrderBy(Function(f) File.GetLastWriteTime(f)).Last()
                   ' The newest file may still be being written, so the test waits for its
                   ' MediaBox before comparing width with height to check for landscape.
                   Ui.WaitFor(Function() Regex.IsMatch(File.ReadAllText(page), "MediaBox \[0 0 \d+ \d+\]"))
                   Dim size As Match = Regex.Match(File.ReadAllText(page), "MediaBox \[0 0 (\d+) (\d+)\]")
                   Assert.True(CInt(size.Groups(1).Value) > CInt(size.Groups(2).Value))
                   ' Printing ends with the ignition parameters tab selected.
                   Assert.Same(main.TabIgnParameters, main.TabControl1.SelectedTab)
               End Sub)
    End Sub
End Class
