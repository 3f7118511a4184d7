Imports System.Reflection
Imports Xunit

''' <summary>
''' Drives the program's forms through their own handlers, as a click would (the handlers are
''' Private, so they are reached by reflection). Needs a display and a German culture.
''' </summary>
Public Class FormTests
    ''' <summary>
    ''' Both helpers search only non-public instance members, so a public control or handler would
    ''' not be found and the lookup would fail.
    ''' </summary>
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Private Shared Function Ctl(form As Object, name As String) As Object
        ' A wrong control name makes GetProperty return Nothing, and GetValue then throws a null
        ' reference error.
        Return form.GetType().GetProperty(name, Hidden).GetValue(form)
    End Function

    Private Shared Function Run(target As Object, name As String, ParamArray args() As Object) As Object
        ' Takes the first method that matches by name and parameter count, so overloads with equal
        ' counts are not told apart by type. First throws if nothing matches.
        Return target.GetType().GetMethods(Hidden).First(Function(m) m.Name = name AndAlso m.GetParameters().Length = args.Length).Invoke(target, args)
    End Function

    Private Shared Function Span(d1 As String, d2 As String) As String
        Using f As New Form1
            Dim diff As Object = Run(f, "calcDateDiff", CDate(d1), CDate(d2))
            ' Joins the years, months and days fields of the calcDateDiff result with spaces,
            ' giving strings such as "9 9 5".
            Return String.Join(" ", {"years", "months", "days"}.Select(Function(n) diff.GetType().GetField(n).GetValue(diff)))
        End Using
    End Function

    Private Shared Function Settings() As Configuration.ApplicationSettingsBase
        Return GetType(Form1).Assembly.GetType("Biorhythmus.My.MySettings").GetProperty("Default").GetValue(Nothing)
    End Function

    <Fact>
    Public Sub StartShowsSpanDayCountAndFourCurves()
        Using f As New Form1
            ' Both texts are day.month.year, which is why the tests need a German culture to parse
            ' them.
            Ctl(f, "TextBox1").Text = "13.03.1950"
            Ctl(f, "TextBox2").Text = "10.02.2024"
            Run(f, "btnStart_Click", f, EventArgs.Empty)
            ' 13.03.1950 plus 73 years is 13.03.2023 and plus 10 months is 13.01.2024. From there,
            ' 18 days to the end of January and 10 more reach 10.02.2024, making 28 days.
            Assert.Equal({"73", "10", "28", "26997"}, {"Label1", "Label2", "Label3", "Label4"}.Select(Function(n) Ctl(f, n).Text))
            Dim curves As ZedGraph.CurveList = Ctl(f, "ZG1").GraphPane.CurveList
            Assert.Equal({26, 26, 26, 26}, curves.Select(Function(c) c.Points.Count))
            ' 26997 mod 23 is 18, and 18π/11.5 equals 2π·18/23, so the first curve's first point
            ' matches a 23-day sine on that day.
            Assert.Equal(Math.Sin(18 * Math.PI / 11.5), curves(0).Points(0).Y, 12)
        End Using
    End Sub

    <Fact>
    Public Sub DateRulesCountWholeYearsMonthsAndDays()
        ' 15.06.2000 plus 9 years is 15.06.2009, plus 9 months is 15.03.2010, and 5 more days
        ' reach 20.03.2010.
        Assert.Equal("9 9 5", Span("15.06.2000", "20.03.2010"))
        ' The anniversary 20.05.2001 falls after the end, so the years are 0. 20.04.2001 plus 20
        ' days of April and May reaches 10.05.2001.
        Assert.Equal("0 11 20", Span("20.05.2000", "10.05.2001"))
        Using f As New Form1
            ' VB date literals are month/day regardless of culture, so this span runs from 1 to 3
            ' January.
            Assert.Equal(2, Run(f, "calcDays", #1/1/2020#, #1/3/2020#))
        End Using
    End Sub

    <Fact>
    Public Sub EachHelpButtonReplacesTheTextWithItsTopic()
        Dim topics() As String = {"Ermitteln des Biorhythmus", "Biorhythmus: Die unerbittliche innere Uhr!",
            "Der körperliche Rhythmus beträgt 23 Tage:", "Der seelische Rhythmus beträgt 28 Tage:",
            "Der geistig-intellektuelle Rhythmus beträgt 33 Tage:", "Die spirituelle-feinsinn Rhythmus beträgt 38 Tage:",
            vbTab & vbTab & vbTab & "Biorhythmus Version 1.0.0"}
        Using f As New frmInfo
            For i As Integer = 1 To 7
                ' Button i shows topic i - 1, and the topic must form the first line of the text.
                Run(f, "Button" & i & "_Click", f, EventArgs.Empty)
                Assert.StartsWith(topics(i - 1) & Environment.NewLine, Ctl(f, "txtInfo").Text)
            Next
            ' Calling Button2 again checks that its long text is broken between one sentence and
            ' the next word.
            Run(f, "Button2_Click", f, EventArgs.Empty)
            Assert.Contains("Schlaftherapien als letzter Ausweg." & Environment.NewLine & "Nachts", Ctl(f, "txtInfo").Text)
        End Using
    End Sub

    <Fact>
    Public Sub BreakStringBreaksOnlyAtASpacePastTheWidth()
        Using f As New frmInfo
            ' "aaa" is shorter than 4, so the first space is skipped. The break falls at the next
            ' space, after "bbb".
            Assert.Equal("aaa bbb" & Environment.NewLine & "ccc", Run(f, "BreakString", "aaa bbb ccc", 4))
            ' No space follows once the width is passed, so the text comes back unchanged.
            Assert.Equal("abc defghijkl", Run(f, "BreakString", "abc defghijkl", 4))
        End Using
    End Sub

    <Fact>
    Public Sub ApplicationOpensForm1AndSavesSettingsOnExit()
        Dim app As Object = Activator.CreateInstance(GetType(Form1).Assembly.GetType("Biorhythmus.My.MyApplication"))
        Run(app, "OnCreateMainForm")
        Assert.IsType(Of Form1)(Ctl(app, "MainForm"))
        Assert.True(app.SaveMySettingsOnExit)
    End Sub

    <Fact>
    Public Sub ClosingStoresOnlyAValidBirthday()
        Using f As New Form1
            ' The birthday is cleared first so that the following check sees only what this
            ' closing stored.
            Settings()("Geburtstag") = Nothing
            Ctl(f, "TextBox1").Text = "24.12.1980"
            Run(f, "Form1_FormClosing", f, Nothing)
            Assert.Equal(#12/24/1980#, Settings()("Geburtstag"))
            ' Text that is not a date leaves the stored birthday as it was.
            Ctl(f, "TextBox1").Text = "kein Datum"
            Run(f, "Form1_FormClosing", f, Nothing)
            Assert.Equal(#12/24/1980#, Settings()("Geburtstag"))
        End Using
    End Sub

    <Fact>
    Public Sub LoadShowsTheStoredBirthdayOrTheDefault()
        Using f As New Form1
            Settings()("Geburtstag") = #12/24/1980#
            Run(f, "Form1_Load", f, EventArgs.Empty)
            Assert.Equal("24.12.1980", Ctl(f, "TextBox1").Text)
            ' With no stored birthday, Load falls back to 13.03.1950.
            Settings()("Geburtstag") = Nothing
            Run(f, "Form1_Load", f, EventArgs.Empty)
            Assert.Equal("13.03.1950", Ctl(f, "TextBox1").Text)
        End Using
    End Sub
End Class
