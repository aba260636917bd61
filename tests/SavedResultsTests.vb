Imports System.Drawing.Printing
Imports System.Text.RegularExpressions

''' <summary>
''' Save, View Previous Results, Open, Print and Close. DOCLocation in sdm.ini is ./, the folder
''' the tests run in, so results and logs are written there.
''' </summary>
Public Class SavedResultsTests
    Inherits FormTest

    ''' <summary>
    ''' Every save in these tests uses this number; its digits without the dot, 20260001123, name
    ''' both the log and the saved result files.
    ''' </summary>
    Private Const AppNumber As String = "20260001.123"
    ''' <summary>
    ''' The log lists the saved result file names for the application number, one per line.
    ''' </summary>
    Private Const LogFile As String = "./20260001123.txt"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test. It removes the
    ''' log and result files left from earlier runs, which lets Assert.Single and the two-entry list
    ''' count from nothing.
    ''' </summary>
    Public Sub New()
        For Each saved As String In Directory.GetFiles(".", "*20260001123*.txt")
            File.Delete(saved)
        Next
    End Sub

    ''' <summary>
    ''' Runs Required Acreage for 4 people at 75 gallons on FormTest.Calculate's shared inputs,
    ''' giving At = 3.6.
    ''' </summary>
    Private Function RequiredAcreage(ByVal main As frmSepticMain) As frmSepticCalculationResult
        TypeInto(main.txtNumberOfPeople, "4")
        TypeInto(main.txtGallonsPerPerson, "75")
        Return Calculate(main)
    End Function

    ''' <summary>
    ''' Result files begin with sdm before the digits, so this pattern leaves out the log, which has
    ''' no prefix.
    ''' </summary>
    Private Function SavedFiles() As String()
        Return Directory.GetFiles(".", "sdm20260001123*.txt")
    End Function

    <Fact>
    Public Sub SaveWritesTheResultAndLogsIt()
        Dim results As frmSepticCalculationResult = RequiredAcreage(NewMainWindow(AppNumber))
        results.mnuSave.PerformClick()

        ' The save raises exactly one message box, recorded by FormTest's timer.
        Assert.Equal({"File Saved Successfully."}, Messages)
        Dim saved As String = Path.GetFileName(Assert.Single(SavedFiles()))
        ' The name is sdm, the application digits, today as MMddyyyy, six more digits and the
        ' suffix ra on this Required Acreage result.
        Assert.Matches("^sdm20260001123" & Format(Today, "MMddyyyy") & "\d{6}ra\.txt$", saved)
        Dim text As String = File.ReadAllText(saved)
        For Each part As String In {"Septic Dilution Calculation", "App. Number: 20260001.123", "Septic system type: Standard",
                                    "Calculations", "At = 3.6", "Final Results", "The required acreage for dilution is 3.6 acres.", "Notes"}
            Assert.Contains(part, text)
        Next
        ' The log holds exactly this one bare name, since the constructor removed any earlier log.
        Assert.Equal({saved}, File.ReadAllLines(LogFile))
    End Sub

    <Fact>
    Public Sub SaveWithoutApplicationNumberIsRefused()
        Dim results As frmSepticCalculationResult = RequiredAcreage(NewMainWindow())
        ' Save is disabled when no application number was given. The click still yields the
        ' refusal message, and ./.txt, the log name an empty number would give, must not exist.
        Assert.False(results.mnuSave.Enabled)
        results.mnuSave.PerformClick()
        Assert.Equal({"Please enter the application number before saving results."}, Messages)
        Assert.False(File.Exists("./.txt"))
    End Sub

    <Fact>
    Public Sub ViewPreviousResultsListsEachSave()
        Dim main As frmSepticMain = NewMainWindow(AppNumber)
        Dim first As frmSepticCalculationResult = RequiredAcreage(main)
        ' Open stays disabled until something is saved for this number; the next results window,
        ' built after the save, has it enabled.
        Assert.False(first.mnuOpen.Enabled)
        first.mnuSave.PerformClick()
        main.btnMaximumFlow.Checked = True
        Dim second As frmSepticCalculationResult = Calculate(main)
        Assert.True(second.mnuOpen.Enabled)
        second.mnuSave.PerformClick()

        ' After a key-up in the application number box, View Previous Results is enabled because
        ' saves now exist for the number.
        Raise(main.txtAppNumber, "OnKeyUp", New KeyEventArgs(Keys.D3))
        Assert.True(main.btnResults.Enabled)
        main.btnResults.PerformClick()
        Dim fromMain As frmSepticLoadResults = OpenForm(Of frmSepticLoadResults)()
        ' The results window opens its own list rather than reusing the main window's, as NotSame
        ' checks.
        second.mnuOpen.PerformClick()
        Dim fromResults As frmSepticLoadResults = OpenForm(Of frmSepticLoadResults)()

        Assert.NotSame(fromMain, fromResults)
        For Each list As frmSepticLoadResults In {fromMain, fromResults}
            Assert.Equal(2, list.lstOpen.Items.Count)
            ' Entries appear in save order, each with the date, a time and the task name.
            Assert.Matches("^" & Format(Today, "MM/dd/yyyy") & " \d\d:\d\d:\d\d Required Acreage$", list.lstOpen.Items(0))
            Assert.Matches("^" & Format(Today, "MM/dd/yyyy") & " \d\d:\d\d:\d\d Maximum Flow$", list.lstOpen.Items(1))
        Next
    End Sub

    <Fact>
    Public Sub OpenStartsTheChosenFileAndClosesTheList()
        ' The desktop's opener is replaced by a script that notes the file it is given.
        Dim opener As String = StandIn("xdg-open")
        Environment.SetEnvironmentVariable("PATH", Path.GetDirectoryName(opener) & ":" & Environment.GetEnvironmentVariable("PATH"))

        Dim main As frmSepticMain = NewMainWindow(AppNumber)
        RequiredAcreage(main).mnuSave.PerformClick()
        ' The list is built directly from an application number and loads the saves logged for it.
        Dim list As New frmSepticLoadResults(AppNumber)
        list.Show()
        list.lstOpen.SelectedIndex = 0
        list.btnOpen.PerformClick()

        Assert.True(list.IsDisposed)
        ' The opener's argument is compared by file name only, so how the folder is written does
        ' not matter.
        Assert.Equal(Path.GetFileName(Assert.Single(SavedFiles())), Path.GetFileName(Given(opener)))
    End Sub

    <Fact>
    Public Sub MissingFilesAreReported()
        RequiredAcreage(NewMainWindow(AppNumber)).mnuSave.PerformClick()
        ' The save's success message is cleared, so only the two failure messages are counted.
        Messages.Clear()
        Dim list As New frmSepticLoadResults(AppNumber)
        list.Show()
        ' The file is deleted after the list has loaded, so its entry stays but opening it must
        ' fail.
        File.Delete(SavedFiles()(0))
        list.lstOpen.SelectedIndex = 0
        list.btnOpen.PerformClick()
        ' A failed open leaves the list open, unlike a successful one.
        Assert.False(list.IsDisposed)
        ' A number with no log reports its message while the list is being constructed, before any
        ' Show.
        Dim noLog As New frmSepticLoadResults("20269999.999")
        Assert.Equal(2, Messages.Count)
        Assert.StartsWith("File does not exist.", Messages(0))
        Assert.Equal("The file does not exist.", Messages(1))
    End Sub

    <Fact>
    Public Sub PrintDrawsOnePage()
        Dim results As frmSepticCalculationResult = RequiredAcreage(NewMainWindow(AppNumber))
        ' PreviewPrintController renders pages into images instead of a printer, so the test can
        ' count pages and read pixels.
        Dim preview As New PreviewPrintController
        results.PrintDocument1.PrintController = preview
        results.PrintDocument1.Print()
        Dim page As PreviewPageInfo = Assert.Single(preview.GetPreviewPageInfo())
        ' The title runs through y = 55 of the page, drawn at 1/100 inch a pixel.
        Dim drawn As Drawing.Bitmap = page.Image
        ' Range(200, 400) covers x = 200 to 599; any dark pixel there on row 55 shows the title
        ' was drawn.
        Assert.Contains(Enumerable.Range(200, 400), Function(x) drawn.GetPixel(x, 55).R < 128)
    End Sub

    <Fact>
    Public Sub PrintBreaksAWordLongerThanTheLine()
        ' "Number of " and a unit name of 130 letters: the name is broken at the 115-character limit.
        Dim main As frmSepticMain = NewMainWindow(AppNumber)
        ' A 130-letter unit name, with 2 units at 100 gallons, makes an assumption line too long
        ' for one line, yet the print must stay on one page.
        TypeInto(main.txtUnitType, New String("u"c, 130))
        TypeInto(main.txtTotalUnits, "2")
        TypeInto(main.txtGallonsPerUnit, "100")
        Dim results As frmSepticCalculationResult = Calculate(main)
        Dim preview As New PreviewPrintController
        results.PrintDocument1.PrintController = preview
        results.PrintDocument1.Print()
        Assert.Single(preview.GetPreviewPageInfo())

        ' Utils.PrintString breaks a 25-letter word at each 10 characters: three lines, 20 apart.
        Using page As New Drawing.Bitmap(100, 100), graphics As Drawing.Graphics = Drawing.Graphics.FromImage(page)
            Dim bounds As New Drawing.Rectangle(0, 0, 100, 100)
            Dim y As Short = 0
            ' PrintString moves y itself, so the assertion can read where the last line landed:
            ' starting from 0, the third line sits at 40.
            PrintString(New PrintPageEventArgs(graphics, bounds, bounds, New PageSettings()), New String("w"c, 25), results.Font, 0, y, 10)
            Assert.Equal(40, y)
        End Using
    End Sub

    <Fact>
    Public Sub PrintPreviewLeavesThePrintControllerForPrint()
        Dim results As frmSepticCalculationResult = RequiredAcreage(NewMainWindow(AppNumber))
        ' The controller is captured first, so the test can check that the preview puts the same
        ' object back afterwards.
        Dim controller As PrintController = results.PrintDocument1.PrintController
        ' The preview draws its pages before the dialog helper closes it.
        AddHandler results.PrintPreviewDialog1.Shown, Sub() results.PrintPreviewDialog1.PrintPreviewControl.Refresh()
        results.mnuPrintPreview.PerformClick()
        Assert.Same(controller, results.PrintDocument1.PrintController)
    End Sub

    <Fact>
    Public Sub CloseDisposesTheWindow()
        ' Closing needs no application number or saved result, so a plain results window is
        ' enough.
        Dim results As frmSepticCalculationResult = RequiredAcreage(NewMainWindow())
        results.mnuClose.PerformClick()
        Assert.True(results.IsDisposed)
    End Sub

End Class
