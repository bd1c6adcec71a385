Imports System.Reflection

Public Class Form1Tests

    'Loads a new Form1 as the program does, the user answering as set in user
    Private Shared Function Load(ByVal user As User, ByVal check As Action(Of Form1)) As User
        user.Run(Sub()
                     Dim main As New Form1
                     main.Show()
                     check(main)
                 End Sub)
        Return user
    End Function

    'Started as the program starts: My.Application names Form1 the main form; the licence question
    'is answered No, so the window opens in demo mode with both analyses loaded.
    <Fact>
    Public Sub StartShowsMainWindowAfterLicenceQuestion()
        Dim user As New User
        user.Run(Sub()
                     Dim app As Object = Activator.CreateInstance(GetType(Form1).Assembly.GetType("WindowsApplication1.My.MyApplication"))
                     app.GetType.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
                     Dim main As Form1 = app.GetType.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)
                     main.Show()
                     Assert.True(main.Visible)
                     Assert.Equal("Mivania Investment Guider", main.Text)
                     Assert.Equal({"Long Term", "Short Term"}, User.Control(Of TabControl)(main, "TabControl1").TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
                     Assert.Equal({"File", "About"}, User.Control(Of MenuStrip)(main, "MenuStrip1").Items.Cast(Of ToolStripItem).Select(Function(i) i.Text))
                     Dim settings As Object = GetType(Form1).Assembly.GetType("WindowsApplication1.My.MySettings").GetProperty("Default").GetValue(Nothing)
                     Assert.True(settings.SettingsUpgraded)
                 End Sub)
        Assert.Equal(2, user.Messages.Count)
        Assert.StartsWith("Invalid License Notice: Your license is not valid", user.Messages(0))
        Assert.StartsWith("Demo Version Notice: This is a DEMO version", user.Messages(1))
    End Sub

    <Runtime.InteropServices.DllImport("libc", SetLastError:=True)>
    Private Shared Function unshare(ByVal flags As Integer) As Integer
    End Function

    'With no network the load says so and ends, asking nothing about the licence: the UI thread, its display
    'connection already made by User's timer, moves into a network namespace of its own (CLONE_NEWNET), holding only lo.
    <Fact>
    Public Sub NoNetworkEndsAtStart()
        Dim user As New User
        user.Run(Sub()
                     Assert.Equal(0, unshare(&H40000000))
                     Dim main As New Form1
                     main.Show()
                     Assert.False(main.Visible)
                 End Sub)
        Assert.Equal({"Invalid Start-Up Conditions: No internet connection found"}, user.Messages)
    End Sub

    'Answering No runs demo mode: the newest 2 monthly and 3 weekly rows and both pairs of boxes read DEMO.
    <Fact>
    Public Sub DemoModeMasksNewestRows()
        Dim user As User = Load(New User, Sub(main)
                                              Dim monthly = User.Rows(User.Control(Of ListView)(main, "ListViewLongTerm"))
                                              Dim weekly = User.Rows(User.Control(Of ListView)(main, "ListViewShortTerm"))
                                              Dim demo As String = "DEMO,DEMO,DEMO,DEMO,DEMO,DEMO"
                                              Assert.Equal({demo, demo}, monthly.Take(2))
                                              Assert.DoesNotContain("DEMO", monthly(2))
                                              Assert.Equal({demo, demo, demo}, weekly.Take(3))
                                              Assert.DoesNotContain("DEMO", weekly(3))
                                              For Each box In {"txtPositionMonth", "txtStrengthMonth", "txtPositionWeek", "txtStrengthWeek"}
                                                  Assert.Equal("DEMO", User.Control(Of TextBox)(main, box).Text)
                                              Next
                                          End Sub)
        Assert.Contains(user.Messages, Function(m) m.StartsWith("Demo Version Notice: "))
    End Sub

    'Fetched again with the server unreachable (the UI thread in a network namespace of its own), the error
    'is shown and the rows stay as they are.
    Private Shared Sub FetchUnreachable(ByVal main As Form1, ByVal fetch As String, ByVal list As String)
        Dim rows = User.Rows(User.Control(Of ListView)(main, list))
        Assert.Equal(0, unshare(&H40000000))
        User.CallPrivate(main, fetch)
        Assert.Equal(rows, User.Rows(User.Control(Of ListView)(main, list)))
    End Sub

    'guider_month.txt from the FTP stand-in: 8 lines, the first with b NaN; newest on top, under the 2 DEMO rows.
    <Fact>
    Public Sub LongTermAnalysisShowsFetchedMonths()
        Dim user As New User
        Load(user, Sub(main)
                           Dim rows = User.Rows(User.Control(Of ListView)(main, "ListViewLongTerm"))
                           Assert.Equal(7, rows.Length)
                           Assert.Equal("2026-10-01,LONG,3.1,50513,6745,21976", rows(2))
                           Assert.Equal("2026-09-01,SHORT,2.4,48402,6483,20811", rows(3))
                           Assert.Equal("2026-06-01,LONG,1.7,49010,6532,20987", rows(6))
                           FetchUnreachable(main, "GetMonthly", "ListViewLongTerm")
                       End Sub)
        Assert.Equal(3, user.Messages.Count)
    End Sub

    <Fact>
    Public Sub ShortTermAnalysisShowsFetchedWeeks()
        Dim user As New User
        Load(user, Sub(main)
                           Dim rows = User.Rows(User.Control(Of ListView)(main, "ListViewShortTerm"))
                           Assert.Equal(8, rows.Length)
                           Assert.Equal("2026-11-23,SHORT,0.6,50488,6752,21871", rows(3))
                           Assert.Equal("2026-10-26,LONG,0.5,50344,6740,21805", rows(7))
                           FetchUnreachable(main, "GetWeekly", "ListViewShortTerm")
                       End Sub)
        Assert.Equal(3, user.Messages.Count)
    End Sub

    'A file of the test's own, shown by DisplayMonthly and DisplayWeekly after the demo start:
    'a > b is LONG, a = b and a < b SHORT, |a - b| rounded away from zero to one place, NaN lines skipped.
    <Fact>
    Public Sub AnalysisRowsFollowTheRules()
        Dim lines As String = "d1,1.0,NaN,1,2,3" & vbLf & "d2,2.25,1.0,4,5,6" & vbLf & "d3,1.0,2.25,7,8,9" & vbLf & "d4,5.0,5.0,1,1,1" & vbLf &
                              "d5,1,2,0,0,0" & vbLf & "d6,1,2,0,0,0" & vbLf & "d7,1,2,0,0,0" & vbLf
        Dim temp As String = My.Computer.FileSystem.SpecialDirectories.Temp
        Load(New User, Sub(main)
                           For Each part In {"Month", "Week"}
                               Dim list As String = If(part = "Month", "ListViewLongTerm", "ListViewShortTerm")
                               User.Control(Of ListView)(main, list).Items.Clear()
                               IO.File.WriteAllText(temp & "\TradeTemp" & part & ".txt", lines)
                               User.CallPrivate(main, If(part = "Month", "DisplayMonthly", "DisplayWeekly"))
                               Dim rows = User.Rows(User.Control(Of ListView)(main, list))
                               Assert.Equal(6, rows.Length)
                               Assert.Equal({"d4,SHORT,0,1,1,1", "d3,SHORT,1.3,7,8,9", "d2,LONG,1.3,4,5,6"}, rows.Skip(3))
                           Next
                       End Sub)
    End Sub

    <Fact>
    Public Sub GetHashGivesUpperCaseMd5()
        Assert.Equal("900150983CD24FB0D6963F7D28E17F72", User.CallPrivate(New Form1, "GetHash", "abc"))
    End Sub

    'Answering Yes opens the register dialog; a well-formed address is looked up on the licence server, which refuses.
    <Fact>
    Public Sub RegistrationIsRefusedByLicenceServer()
        Dim user As New User With {.LicenceAnswer = DialogResult.Yes}
        user.Registrations.Enqueue({"Buyer@Example.com ", "buyer@example.com"})
        Load(user, Sub(main) Assert.False(main.Visible))
        Assert.Equal(1, user.RegisterShown)
        Assert.StartsWith("Registration Account Setup Pending: No license accounts available", user.Messages(1))
        Assert.DoesNotContain(user.Messages, Function(m) m.StartsWith("Demo Version Notice"))
    End Sub

    'Each wrong entry brings its message and the dialog again; Cancel then ends the registration.
    <Fact>
    Public Sub RegistrationRejectsBadAddressesUntilCancel()
        Dim user As New User With {.LicenceAnswer = DialogResult.Yes}
        For Each entry In {({"a@b.com", "x@b.com"}), ({"ab.com", "ab.com"}), ({"a@bcom", "a@bcom"}), Nothing}
            user.Registrations.Enqueue(entry)
        Next
        Load(user, Sub(main) Assert.False(main.Visible))
        Assert.Equal(4, user.RegisterShown)
        Assert.Equal({"Invalid Email Address: Email address do not match",
                      "Invalid Email Address: Your user name lacks a '@' symbol",
                      "Invalid Email Address: Your user name lacks a '.' symbol",
                      "Registration Cancel: Registration cancelled by user"}, user.Messages.Skip(1).Select(Function(m) m.Split(CChar(vbCr), CChar(vbLf))(0)))
    End Sub

    <Fact>
    Public Sub FileExitClosesMainWindow()
        Load(New User, Sub(main)
                           DirectCast(User.Control(Of MenuStrip)(main, "MenuStrip1").Items(0), ToolStripMenuItem).DropDownItems(0).PerformClick()
                           Assert.True(main.IsDisposed)
                       End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsAboutBox()
        Load(New User, Sub(main)
                           DirectCast(User.Control(Of MenuStrip)(main, "MenuStrip1").Items(1), ToolStripMenuItem).DropDownItems(1).PerformClick()
                           Dim box As about = Application.OpenForms.OfType(Of about).Single
                           Assert.True(box.Visible)
                           Assert.Equal("Mivania Investment Guider", User.Control(Of Label)(box, "lblProductName").Text)
                       End Sub)
    End Sub

    'The browser's stand-in, first on PATH by stubs/run, hands the address to xdg-open: here a recording one of the test's own.
    <Fact>
    Public Sub OnlineHelpHandsAddressToBrowser()
        Dim dir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, "xdg-open-recorder")).FullName
        Dim record As String = IO.Path.Combine(dir, "address")
        IO.File.Delete(record)
        IO.File.WriteAllText(IO.Path.Combine(dir, "xdg-open"), "#!/bin/sh" & vbLf & "printf %s ""$*"" > " & record & ".new && mv " & record & ".new " & record & vbLf)
        Process.Start("chmod", "+x " & IO.Path.Combine(dir, "xdg-open")).WaitForExit()
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", dir & ":" & path)
        Try
            Load(New User, Sub(main)
                               DirectCast(User.Control(Of MenuStrip)(main, "MenuStrip1").Items(1), ToolStripMenuItem).DropDownItems(0).PerformClick()
                               Threading.SpinWait.SpinUntil(Function() IO.File.Exists(record), 10000)
                               Assert.Equal("http://www.mivania.example/help/investguide.html", IO.File.ReadAllText(record))
                               Assert.True(main.Visible)
                           End Sub)
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
    End Sub

End Class
