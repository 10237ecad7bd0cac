''' <summary>
''' One test a job: MainForm1 and its panels run against the driver stand-in of stubs/, whose unit
''' files each test writes into a folder of its own.
''' </summary>
<TestFixture>
Public Class JobTests
    ''' <summary>
    ''' Per-test folder for unit files. SetUp creates it and TearDown deletes it recursively, so no
    ''' test sees another test's units.
    ''' </summary>
    Dim UnitDir As String
    Dim Main As MainForm1

    <SetUp>
    Public Sub MakeUnitFolder()
        ' GetRandomFileName gives a fresh name under the temp folder for every test run.
        UnitDir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(UnitDir)
        ' TUSBKDIO_DIR is set here in SetUp, so it is already in place before Start creates
        ' MainForm1.
        Environment.SetEnvironmentVariable("TUSBKDIO_DIR", UnitDir)
    End Sub

    <TearDown>
    Public Sub CloseForms()
        ' ToArray takes a copy first, because closing a form removes it from Application.OpenForms
        ' while the loop runs.
        For Each F As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            F.Close()
        Next
        ' The folder is deleted only after the panels are closed.
        Directory.Delete(UnitDir, True)
    End Sub

    Private Function UnitFile(ByVal Id As Integer) As String
        ' A unit's file is named by its decimal Id, for example unit 3 is UnitDir\3.
        Return Path.Combine(UnitDir, Id.ToString())
    End Function

    Private Sub WriteUnit(ByVal Id As Integer, ByVal Unit As String)
        ' Each write replaces the whole file, which puts that unit's full state in place at once.
        File.WriteAllText(UnitFile(Id), Unit)
    End Sub

    ' Field Index of unit Id's file: 3 is port 2's direction, 5 its latch.
    Private Function UnitField(ByVal Id As Integer, ByVal Index As Integer) As Integer
        ' Fields are separated by single spaces and read as hex. Base 16 accepts a "0x" prefix, so
        ' "0 0 0 1 0 0x05" at index 5 gives 5.
        Return Convert.ToInt32(File.ReadAllText(UnitFile(Id)).Trim().Split(" "c)(Index), 16)
    End Function

    ' Pumps events until Done answers True, for at most three seconds.
    Private Function WaitFor(ByVal Done As Func(Of Boolean)) As Boolean
        Dim Deadline As DateTime = DateTime.Now.AddSeconds(3)
        ' Done is tested before the deadline, so an early success returns at once. DoEvents lets
        ' form timers and handlers run on this thread.
        Do Until Done() OrElse DateTime.Now > Deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        ' Done is checked again, so a condition met at the deadline still passes.
        Return Done()
    End Function

    Private Function Panel(ByVal Id As Integer) As KDIOForm
        ' Hidden panels are skipped. The title must match exactly, including the two spaces.
        Return Application.OpenForms.OfType(Of KDIOForm)().FirstOrDefault(Function(F) F.Visible AndAlso F.Text = "ID = " & Id & "  Panel")
    End Function

    ' Plugs in unit Id, starts the main window and returns the panel that it opens.
    Private Function Start(ByVal Id As Integer, ByVal Unit As String) As KDIOForm
        WriteUnit(Id, Unit)
        Main = New MainForm1()
        Main.Show()
        ' The test fails if the panel has not appeared within three seconds.
        Assert.That(WaitFor(Function() Panel(Id) IsNot Nothing), "no panel for unit " & Id)
        Return Panel(Id)
    End Function

    ' Runs Action and returns the text of the message box that it shows, closed from a timer.
    Private Function MessageOf(ByVal Action As Action) As String
        Dim Text As String = Nothing
        ' Tick comes through the message loop, so it fires while the modal box below is pumping
        ' messages.
        Dim Closer As New Timer() With {.Interval = 100}
        AddHandler Closer.Tick,
            Sub()
                Dim Box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(F) F.GetType().Name = "MessageBoxForm")
                If Box IsNot Nothing Then
                    ' msgbox_text is a non-public field read by reflection. If no box ever
                    ' appears, Text stays Nothing.
                    Text = Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Box)
                    Box.Close()
                End If
            End Sub
        Closer.Start()
        ' Action blocks while the box is modal and returns once the tick closes it.
        Action()
        ' Disposing stops the timer, so it cannot close a box shown by a later step.
        Closer.Dispose()
        Return Text
    End Function

    <Test>
    Public Sub StartOpensOnePanelPerUnitFound()
        ' Unit 3 is written before Start, so the main window finds both units at startup.
        WriteUnit(3, "0 0 0 0 0 0")
        Start(0, "0 0 0 0 0 0")
        Assert.That(WaitFor(Function() Panel(3) IsNot Nothing))
        Assert.That(Application.OpenForms.OfType(Of KDIOForm)().Where(Function(F) F.Visible).Select(Function(F) F.Text),
                    [Is].EquivalentTo({"ID = 0  Panel", "ID = 3  Panel"}))
    End Sub

    <Test>
    Public Sub PanelShowsDirectionLatchAndInputs()
        ' Field 3 = 1 checks P2IOSEL2. Field 5 = 0x05 sets bits 0 and 2, so P2OUT0 and P2OUT2 are
        ' checked. Field 0 = 0x0F makes P1ST0 to P1ST3 High and the rest Low.
        Dim P As KDIOForm = Start(0, "0x0F 0 0 1 0x80 0x05")
        Assert.That(P.P2IOSEL2.Checked And Not P.P2IOSEL1.Checked)
        For I As Integer = 0 To 7
            Assert.That(DirectCast(P.Controls.Find("P2OUT" & I, True)(0), CheckBox).Checked, [Is].EqualTo(I = 0 Or I = 2), "P2OUT" & I)
            Assert.That(P.Controls.Find("P1ST" & I, True)(0).Text, [Is].EqualTo(If(I < 4, "High", "Low")), "P1ST" & I)
        Next
    End Sub

    <Test>
    Public Sub PanelFollowsTheInputs()
        Dim P As KDIOForm = Start(0, "0x0F 0 0 0 0 0")
        ' The file is rewritten while the panel is open. The panel must pick up the change on its
        ' own.
        WriteUnit(0, "0xF0 0 0 0 0 0")
        Assert.That(WaitFor(Function() P.P1ST7.Text = "High" And P.P1ST0.Text = "Low"))
        Assert.That(P.P1ST7.BackColor, [Is].EqualTo(Drawing.Color.OrangeRed))
        Assert.That(P.P1ST0.BackColor, [Is].EqualTo(Drawing.Color.LightSteelBlue))
    End Sub

    <Test>
    Public Sub UnpluggedPanelHidesAndComesBackWithTheUnitsState()
        Dim P As KDIOForm = Start(0, "0 0 0 1 0 0x01")
        File.Delete(UnitFile(0))
        Assert.That(WaitFor(Function() Not P.Visible))
        ' The latch changes from 0x01 to 0x03 while unplugged. P2OUT1 being checked proves the
        ' panel reread the unit.
        WriteUnit(0, "0 0 0 1 0 0x03")
        Assert.That(WaitFor(Function() P.Visible))
        ' The same panel instance comes back; no new form is opened.
        Assert.That(Panel(0), [Is].SameAs(P))
        Assert.That(P.P2OUT1.Checked)
    End Sub

    <Test>
    Public Sub DirectionButtonsSetPort2Direction()
        Dim P As KDIOForm = Start(0, "0 0 0 0 0 0")
        P.P2IOSEL2.PerformClick()
        Assert.That(UnitField(0, 3), [Is].EqualTo(1))
        P.P2IOSEL1.PerformClick()
        Assert.That(UnitField(0, 3), [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub OutputBoxesSetAndClearOnlyTheirBit()
        Dim P As KDIOForm = Start(0, "0 0 0 1 0 0x05")
        P.P2OUT3.Checked = True
        ' 0x05 Or 0x08 = 0x0D. Clearing bit 3 again returns 0x05, so bits 0 and 2 are left alone.
        Assert.That(UnitField(0, 5), [Is].EqualTo(&HD))
        P.P2OUT3.Checked = False
        Assert.That(UnitField(0, 5), [Is].EqualTo(&H5))
    End Sub

    <Test>
    Public Sub HelpButtonsShowTheirTexts()
        Dim P As KDIOForm = Start(0, "0 0 0 0 0 0")
        Assert.That(MessageOf(Sub() P.HelpButton1.PerformClick()), Does.StartWith("T-LEARN01のSW動作により"))
        Assert.That(MessageOf(Sub() P.HelpButton2.PerformClick()), Does.StartWith("出力選択の場合："))
    End Sub

    <Test>
    Public Sub DriverErrorsAreTold()
        Dim P As KDIOForm = Start(0, "0 0 0 1 0 0")
        ' The unit file is removed, so the next output write fails inside the driver.
        File.Delete(UnitFile(0))
        Assert.That(MessageOf(Sub() P.P2OUT0.Checked = True), [Is].EqualTo("デバイスが見つかりませんでした"))
        Assert.That(MessageOf(Sub() TUSBK02AD_ErrorDisp(1)), [Is].EqualTo("不明なエラーです"))
    End Sub

    <Test>
    Public Sub PanelWhoseUnitCannotBeReadCloses()
        Start(0, "0 0 0 0 0 0")
        ' This panel is not opened by the main window. Unit 5 has no file.
        Dim Lone As New KDIOForm()
        Lone.Show()
        Assert.That(MessageOf(Sub() Lone.SetId(5)), [Is].EqualTo("デバイスが見つかりませんでした"))
        Assert.That(Lone.IsDisposed)
    End Sub

    <Test>
    Public Sub EndClosesTheMainWindowAndUnloadsTheDriver()
        Start(0, "0 0 0 0 0 0")
        Main.EndBtn.PerformClick()
        Assert.That(Main.IsDisposed)
        ' The check of unit 0 answering 2 is what this test takes as the driver being unloaded.
        Assert.That(TUSBK16DIO_Chk(0), [Is].EqualTo(2))
    End Sub
End Class
