Imports System.IO
Imports System.Threading
Imports Xunit

''' <summary>Print, through the form, on the machine's default printer (CUPS's PDF printer, which
''' writes each job as a PDF into $HOME/PDF).</summary>
Public Class PrintTests
    Implements IDisposable

    Private ReadOnly program As New SampleProgram()
    Private ReadOnly folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")

    Public Sub Dispose() Implements IDisposable.Dispose
        program.Dispose()
    End Sub

    Private Function Printed() As String()
        ' An empty array when the folder is missing lets Except work before the first job is
        ' written.
        Return If(Directory.Exists(folder), Directory.GetFiles(folder, "*.pdf"), New String() {})
    End Function

    <Fact>
    Public Sub PrintWritesAPictureOfTheFormTwiceAndTheProgramLivesOn()
        ' The snapshot makes only files written by this test count.
        Dim before As String() = Printed()
        program.Run(Sub(f) f.cmdPrint.PerformClick())
        program.Run(Sub(f) f.cmdPrint.PerformClick())
        ' Printing finishes outside the click, so the test polls every 500 ms for up to 60 seconds
        ' until both jobs appear.
        Dim deadline As DateTime = DateTime.Now.AddSeconds(60)
        Do Until Printed().Except(before).Count() = 2 OrElse DateTime.Now > deadline
            Thread.Sleep(500)
        Loop
        Dim pages As String() = Printed().Except(before).ToArray()
        Assert.Equal(2, pages.Length)
        ' A PDF page holding a raster picture names the /Image subtype.
        Assert.All(pages, Sub(page) Assert.Contains("/Image", File.ReadAllText(page)))
        ' The form still being visible shows that the program lives on after both prints.
        program.Run(Sub(f) Assert.True(f.Visible))
    End Sub
End Class
