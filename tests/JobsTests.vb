Imports System.Configuration
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Each job run as a user runs it: the stand-in host loads the plug-in, takes the typed lines and
''' prints the entities drawn; what is done in the window happens while XYZDIFFERENCES shows it.
''' </summary>
Public Class JobsTests
    ''' <summary>
    ''' Resets the settings, runs the host on the input and returns the entities it printed. Each
    ''' window that XYZDIFFERENCES opens gets the next action of acts and is then closed.
    ''' </summary>
    Private Shared Function Run(input As String, ParamArray acts As Action(Of Form)()) As String()
        ' Settings are reset first so that a unit, scale or tolerance saved by an earlier test
        ' does not carry over into this one.
        Settings().Reset()
        Dim output As New StringWriter
        ' The host reads commands and points from this input, and each committed transaction
        ' writes its entities to this output.
        Console.SetIn(New StringReader(input))
        Console.SetOut(output)
        Dim opened As Integer = 0
        ' This handler runs while ShowModelessDialog's message loop is running. Closing the form
        ' ends that loop and hands control back to the host's prompt loop. A window opened beyond
        ' the number of acts would index past the array.
        Dim idle As EventHandler =
            Sub()
                Dim form As Form = XYZDifferences._ShowForm
                ' Idle can fire before the form is shown or after it has closed, so those calls do
                ' nothing.
                If form Is Nothing OrElse Not form.Visible Then Return
                acts(opened)(form)
                opened += 1
                form.Close()
            End Sub
        AddHandler Application.Idle, idle
        Try
            CadHost.Main({GetType(XYZDifferences).Assembly.Location})
        Finally
            ' The handler is removed even if the host throws, so later tests do not inherit it.
            RemoveHandler Application.Idle, idle
        End Try
        ' Each act must have met a window of its own.
        Assert.Equal(acts.Length, opened)
        ' Prompts are written without a newline, so an entity can follow prompt text on the same
        ' line. The pattern therefore matches mid-line, and TrimEnd drops the carriage return that
        ' ".*" keeps.
        Return Regex.Matches(output.ToString(), "(Polyline|DBText) .*").Cast(Of Match)().Select(Function(m) m.Value.TrimEnd()).ToArray()
    End Function

    ''' <summary>
    ''' The plug-in's settings; a new instance reads them as the next start would.
    ''' </summary>
    Private Shared Function Settings(Optional fresh As Boolean = False) As ApplicationSettingsBase
        Dim type As Type = GetType(XYZDifferences).Assembly.GetType("XYZDifferences.My.MySettings")
        ' With fresh set, a new instance is built through its non-public constructor and reads the
        ' stored values, not the ones held in memory by Default.
        Return If(fresh, Activator.CreateInstance(type, True), type.GetProperty("Default").GetValue(Nothing))
    End Function

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        ' Single throws unless exactly one control, searched through nested containers, has that
        ' name.
        Return CType(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub XYZDIFFERENCES_OpensTheWindowWithTheStoredSettings()
        Dim first As Form = Nothing
        Run("XYZDIFFERENCES" & vbLf & "XYZDIFFERENCES" & vbLf,
            Sub(form)
                first = form
                Assert.IsType(Of CommandsAndSettings)(form)
                Assert.True(Find(Of RadioButton)(form, "MMRadioButton").Checked)
                Find(Of RadioButton)(form, "SMRadioButton").Checked = True
            End Sub,
            Sub(form)
                ' The first window's close set _ShowForm back to Nothing, so the second command
                ' builds a new form that still shows the saved choice.
                Assert.NotSame(first, form)
                Assert.True(Find(Of RadioButton)(form, "SMRadioButton").Checked)
            End Sub)
        Assert.Null(XYZDifferences._ShowForm)
    End Sub

    <Fact>
    Public Sub Units_AreSavedAtOnceAndWriteTheDeviation()
        ' The cm pair gives 0.1234 × 100 = 12.34, rounded to "12". After metres are chosen, the
        ' pair typed at the prompt gives "0.123".
        Dim drawn As String() = Run("XYZDIFFERENCES" & vbLf & "0,0" & vbLf & "0.1234,0" & vbLf & vbLf & "XYDIFF" & vbLf & "0,0" & vbLf & "0.1234,0" & vbLf,
            Sub(form)
                Find(Of RadioButton)(form, "SMRadioButton").Checked = True
                Find(Of Button)(form, "XYButton").PerformClick()
                Assert.Equal(100, Settings(fresh:=True)("Units"))
                Find(Of RadioButton)(form, "MRadioButton").Checked = True
            End Sub)
        'Сантиметры до целого, метры до третьего знака
        Assert.Equal({"12", "0.123"}, drawn.Where(Function(e) e.StartsWith("DBText")).Select(Function(e) e.Split(""""c)(1)))
    End Sub

    <Fact>
    Public Sub ScaleAndFreezone_SizeTheArrowOfTheNextCommand()
        ' With scale 3 and a free zone of 0.5, the arrow runs up from 1 + 0.25 = 1.25 to 1.25 + 3
        ' = 4.25. The head starts at 1.25 + 2 = 3.25 with width 3 / 5 = 0.6. A 3 m deviation in
        ' the default mm gives "3000".
        Dim drawn As String() = Run("XYZDIFFERENCES" & vbLf & "XYDIFF" & vbLf & "1,1,5" & vbLf & "1,4,5" & vbLf & vbLf,
            Sub(form)
                Find(Of NumericUpDown)(form, "ScaleNumericUpDown").Value = 3
                Find(Of NumericUpDown)(form, "FreezoneNumericUpDown").Value = 0.5D
            End Sub)
        Assert.Equal({"Polyline 256 1,1.25,5[0-0] 1,3.25,5[0.6-0] 1,4.25,5[0-0]", "DBText 256 1,4.25,5 0.6 ""3000"""}, drawn)
    End Sub

    <Fact>
    Public Sub Tolerances_FollowTheirCheckBoxesAndRedOnlyStrictlyAbove()
        ' In the first pair, a plan deviation of 0.02 exceeds 0.01 (red), while up 0.02 is within
        ' 0.03. In the second pair, plan 0.01 equals its tolerance (not red), while down 0.02
        ' exceeds 0.015 (red). Each button click consumes one copy of the pairs.
        Dim pairs As String = "0,0,0" & vbLf & "0.02,0,0.02" & vbLf & "0,0,0" & vbLf & "0.01,0,-0.02" & vbLf & vbLf
        Dim drawn As String() = Run("XYZDIFFERENCES" & vbLf & pairs & pairs,
            Sub(form)
                For Each tolerance As Tuple(Of String, Decimal) In {Tuple.Create("XY", 0.01D), Tuple.Create("ZU", 0.03D), Tuple.Create("ZD", 0.015D)}
                    Find(Of CheckBox)(form, tolerance.Item1 & "CheckBox").Checked = True
                    Assert.True(Find(Of NumericUpDown)(form, tolerance.Item1 & "ToleranceNumericUpDown").Enabled)
                    Find(Of NumericUpDown)(form, tolerance.Item1 & "ToleranceNumericUpDown").Value = tolerance.Item2
                Next
                Find(Of Button)(form, "XYZDIFFButton").PerformClick()
                For Each name As String In {"XY", "ZU", "ZD"}
                    Find(Of CheckBox)(form, name & "CheckBox").Checked = False
                    Assert.False(Find(Of NumericUpDown)(form, name & "ToleranceNumericUpDown").Enabled)
                Next
                Find(Of Button)(form, "XYZDIFFButton").PerformClick()
            End Sub)
        'Красные только выше включённого допуска своего направления; ровно на допуске - нет
        Assert.Equal({1, 1, 256, 256, 256, 256, 1, 1, 256, 256, 256, 256, 256, 256, 256, 256}, drawn.Select(Function(e) CInt(e.Split(" "c)(1))))
    End Sub

    <Fact>
    Public Sub XYDIFF_DrawsThePlanArrowFromTheButtonAndThePrompt()
        ' The 3-4-5 direction is (0.6, 0.8). The arrow points at distances 0.05, 0.716667 and 1.05
        ' along it imply a default scale of 1, a free zone of 0.1 and mm units.
        Dim plan As String() = {"Polyline 256 0.03,0.04,0[0-0] 0.43,0.573333,0[0.2-0] 0.63,0.84,0[0-0]", "DBText 256 0.63,0.84,0 0.2 ""5000"""}
        Dim drawn As String() = Run("XYZDIFFERENCES" & vbLf & "0,0" & vbLf & "3,4" & vbLf & vbLf & "XYDIFF" & vbLf & "0,0" & vbLf & "3,4" & vbLf & vbLf,
            Sub(form) Find(Of Button)(form, "XYButton").PerformClick())
        Assert.Equal(plan.Concat(plan), drawn)
    End Sub

    <Fact>
    Public Sub ZDIFF_DrawsTheHeightArrowUpOrDownFromTheButtonAndThePrompt()
        ' The height arrow uses dz as dy, so the plan offset of (5,5) is ignored. +0.012 points up
        ' and reads "+12", while -0.008 points down and reads "-8".
        Dim drawn As String() = Run("XYZDIFFERENCES" & vbLf & "2,2,10" & vbLf & "5,5,10.012" & vbLf & vbLf & "ZDIFF" & vbLf & "2,2,10" & vbLf & "2,2,9.992" & vbLf,
            Sub(form) Find(Of Button)(form, "ZButton").PerformClick())
        Assert.Equal({"Polyline 256 2,2.05,10[0-0] 2,2.716667,10[0.2-0] 2,3.05,10[0-0]", "DBText 256 2,3.05,10 0.2 ""+12""",
                      "Polyline 256 2,1.95,10[0-0] 2,1.283333,10[0.2-0] 2,0.95,10[0-0]", "DBText 256 2,0.95,10 0.2 ""-8"""}, drawn)
    End Sub

    <Fact>
    Public Sub XYZDIFF_DrawsBothMarksForEachPairFromTheButtonAndThePrompt()
        Dim drawn As String() = Run("XYZDIFFERENCES" & vbLf & "0,0,0" & vbLf & "1,0,-1" & vbLf & vbLf & "XYZDIFF" & vbLf & "0,0,0" & vbLf & "1,0,-1" & vbLf & vbLf,
            Sub(form) Find(Of Button)(form, "XYZDIFFButton").PerformClick())
        ' The height mark of dz = -1 points along -Y and has no plus sign.
        Dim marks As String() = {"Polyline 256 0.05,0,0[0-0] 0.716667,0,0[0.2-0] 1.05,0,0[0-0]", "DBText 256 1.05,0,0 0.2 ""1000""",
                                 "Polyline 256 0,-0.05,0[0-0] 0,-0.716667,0[0.2-0] 0,-1.05,0[0-0]", "DBText 256 0,-1.05,0 0.2 ""-1000"""}
        Assert.Equal(marks.Concat(marks), drawn)
    End Sub

    <Fact>
    Public Sub ZeroDeviation_IsOnlyTheText0AtTheDesignPoint()
        ' Both marks have zero length, so each pair yields only a "0" text at the design point; dz
        ' = 0 takes no "+".
        Assert.Equal({"DBText 256 1,2,3 0.2 ""0""", "DBText 256 1,2,3 0.2 ""0"""}, Run("XYZDIFF" & vbLf & "1,2,3" & vbLf & "1,2,3" & vbLf))
    End Sub

    ''' <summary>
    ''' The transaction starts only after both points are given, so ending at either prompt adds
    ''' nothing.
    ''' </summary>
    <Fact>
    Public Sub EnterOrEsc_EndsTheCommandWithNothingDrawn()
        'Enter на первом запросе, Esc (конец ввода) на втором
        Assert.Empty(Run("XYDIFF" & vbLf & vbLf & "ZDIFF" & vbLf & "0,0,0" & vbLf))
    End Sub
End Class
