' Drives the real mainForm through its controls. The Documents folder is the test process's HOME,
' which the README's test command makes throwaway, so settings.xml here is the tests' own.
Public Class MainFormTests
    Implements IDisposable

    ' A test may run the form under another culture; each test ends in the one it began with.
    ReadOnly StartCulture As Globalization.CultureInfo = Globalization.CultureInfo.CurrentCulture
    ''' <summary>
    ''' xUnit makes a new instance for each test and disposes it after the test, so the culture set
    ''' by any test is put back before the next one runs.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Globalization.CultureInfo.CurrentCulture = StartCulture
    End Sub

    ''' <summary>
    ''' Every test reads and writes this one file, so each test first writes its own settings.xml
    ''' (or deletes the folder) and does not depend on what an earlier test left behind.
    ''' </summary>
    Shared ReadOnly GameDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Rockstar Games", "GTA V")
    Shared ReadOnly SettingsFile As String = Path.Combine(GameDir, "settings.xml")

    ' The game's layout: CRLF, four-space indent, the five values between other tags.
    Private Shared Function Settings(ParamArray values As String()) As String
        ' The values fill {0} to {4} in the order LodScale, PedLodBias, VehicleLodBias,
        ' ShadowQuality, MaxLodScale. The trailing empty string makes the joined text end in a
        ' CRLF, so a byte-for-byte comparison also checks the final line break.
        Return String.Format(String.Join(vbCrLf, "<Settings>", "  <graphics>",
            "    <LodScale value=""{0}"" />", "    <PedLodBias value=""{1}"" />",
            "    <VehicleLodBias value=""{2}"" />", "    <ShadowQuality value=""{3}"" />",
            "    <ReflectionQuality value=""1"" />", "    <MaxLodScale value=""{4}"" />",
            "    <MotionBlurStrength value=""0.000000"" />", "  </graphics>", "</Settings>", ""), values)
    End Function

    Private Shared Sub WriteSettings(ParamArray values As String())
        ' This is needed because one test deletes GameDir; it does nothing when the folder already
        ' exists.
        Directory.CreateDirectory(GameDir)
        File.WriteAllText(SettingsFile, Settings(values))
    End Sub

    ' Shows the form as the program does; any message box on the way is closed and counted.
    Private Shared Messages As Integer
    Private Shared Function ShowForm() As mainForm
        Dim form As New mainForm()
        ' A Windows Forms timer ticks on the UI thread. Each tick closes every open form other
        ' than the one under test and counts one message for each form it closes.
        Dim closer As New Timer() With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each open In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot form).ToList()
                                        open.Close()
                                        Messages += 1
                                    Next
                                End Sub
        ' Disposing the timer with the form stops it from closing forms in later tests.
        AddHandler form.Disposed, Sub() closer.Dispose()
        closer.Start()
        ' Messages is shared, so it is reset here, just before Show, to count only what this form
        ' raises.
        Messages = 0
        form.Show()
        Return form
    End Function

    Private Shared Function Sliders(form As mainForm) As TrackBar()
        Return {form.sLS, form.sPLB, form.sVLB, form.sSQ, form.sMLS}
    End Function

    Private Shared Function Boxes(form As mainForm) As String()
        Return {form.tbLS.Text, form.tbPLB.Text, form.tbVLB.Text, form.tbSQ.Text, form.tbMLS.Text}
    End Function

    ' Moves each slider as a user does: a new value, then its Scroll event.
    Private Shared Sub Slide(form As mainForm, ParamArray values As Integer())
        ' OnScroll is protected, so it is reached by reflection; setting Value alone does not
        ' raise Scroll.
        Dim onScroll = GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' Exactly five values are expected, in the order Sliders returns.
        For i = 0 To 4
            Sliders(form)(i).Value = values(i)
            onScroll.Invoke(Sliders(form)(i), {EventArgs.Empty})
        Next
    End Sub

    <Fact>
    Public Sub LoadFillsBoxesAndSlidersFromTheFile()
        WriteSettings("1.000000", "-0.500000", "0.300000", "2", "1.500000")
        Using form = ShowForm()
            Assert.Equal({"1.000000", "-0.500000", "0.300000", "2", "1.500000"}, Boxes(form))
            ' Decimal values sit on the sliders at ten times their size (-0.500000 gives -5,
            ' 1.500000 gives 15), while ShadowQuality stays as it is (2 gives 2).
            Assert.Equal({10, -5, 3, 2, 15}, Sliders(form).Select(Function(s) s.Value))
        End Using
    End Sub

    <Fact>
    Public Sub MovingASliderWritesItsBoxInTheFileFormat()
        WriteSettings("1.000000", "0.000000", "0.000000", "1", "0.000000")
        Using form = ShowForm()
            Slide(form, 15, -12, 7, 3, -25)
            ' The reverse holds: a slider of -12 writes "-1.200000" with six decimals, and
            ' ShadowQuality 3 writes "3".
            Assert.Equal({"1.500000", "-1.200000", "0.700000", "3", "-2.500000"}, Boxes(form))
        End Using
    End Sub

    ' The file is dot-decimal whatever the user's culture; fr-FR writes a comma and reads no dot.
    <Theory>
    <InlineData("en-US")>
    <InlineData("fr-FR")>
    Public Sub ChangeWritesTheNewValuesAndKeepsEveryOtherByte(culture As String)
        ' The culture is set before the form is created, so loading, sliding and writing all run
        ' under it.
        Globalization.CultureInfo.CurrentCulture = New Globalization.CultureInfo(culture)
        WriteSettings("1.000000", "0.000000", "0.000000", "1", "0.000000")
        Using form = ShowForm()
            Slide(form, -12, 5, 20, 0, 30)
            form.btnChange.PerformClick()
        End Using
        ' The check runs after the Using block has disposed the form, and it compares the whole
        ' text, so every other tag, the indents and the line endings must come out unchanged.
        Assert.Equal(Settings("-1.200000", "0.500000", "2.000000", "0", "3.000000"), File.ReadAllText(SettingsFile))
    End Sub

    <Fact>
    Public Sub EveryChangeInOneSessionWritesTheLatestValues()
        WriteSettings("1.000000", "0.000000", "0.000000", "1", "0.000000")
        Using form = ShowForm()
            Slide(form, 5, 5, 5, 2, 5)
            form.btnChange.PerformClick()
            Slide(form, -12, 3, -4, 3, 11)
            form.btnChange.PerformClick()
        End Using
        ' Only the second slide's values may appear, so a second Change must replace what the
        ' first one wrote.
        Assert.Equal(Settings("-1.200000", "0.300000", "-0.400000", "3", "1.100000"), File.ReadAllText(SettingsFile))
    End Sub

    <Theory>
    <InlineData("en-US", "Low", 0, 0, 0, 1, 0, "0.000000", "0.000000", "0.000000", "1", "0.000000")>
    <InlineData("en-US", "Lowest", -20, -20, 0, 0, 0, "-2.000000", "-2.000000", "0.000000", "0", "0.000000")>
    <InlineData("fr-FR", "Lowest", -20, -20, 0, 0, 0, "-2.000000", "-2.000000", "0.000000", "0", "0.000000")>
    Public Sub PresetSetsSlidersAndBoxesAndChangeWritesThem(culture As String, preset As String, ls As Integer, plb As Integer, vlb As Integer, sq As Integer, mls As Integer, ParamArray boxValues As String())
        Globalization.CultureInfo.CurrentCulture = New Globalization.CultureInfo(culture)
        WriteSettings("1.000000", "1.000000", "1.000000", "2", "1.000000")
        Using form = ShowForm()
            ' The menu item is found by its Name, the preset name followed by "ToolStripMenuItem".
            form.OptionsToolStripMenuItem.DropDownItems(preset & "ToolStripMenuItem").PerformClick()
            Assert.Equal({ls, plb, vlb, sq, mls}, Sliders(form).Select(Function(s) s.Value))
            Assert.Equal(boxValues, Boxes(form))
            form.btnChange.PerformClick()
        End Using
        Assert.Equal(Settings(boxValues), File.ReadAllText(SettingsFile))
    End Sub

    <Fact>
    Public Sub WithoutSettingsAtStartChangeWritesNothing()
        ' With the folder gone, loading finds no settings file; the form is expected to show
        ' exactly one message.
        If Directory.Exists(GameDir) Then Directory.Delete(GameDir, True)
        Using form = ShowForm()
            Assert.Equal(1, Messages)
            ' Here the file appears only after loading. Change must still raise a second message
            ' and leave the file exactly as this line wrote it.
            WriteSettings("1.000000", "0.000000", "0.000000", "1", "0.000000")
            form.btnChange.PerformClick()
            Assert.Equal(2, Messages)
        End Using
        Assert.Equal(Settings("1.000000", "0.000000", "0.000000", "1", "0.000000"), File.ReadAllText(SettingsFile))
    End Sub
End Class
