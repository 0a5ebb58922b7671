Imports System.IO
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

'Drives the real windows under Mono (and Xvfb where there is no display), as a user would.
Public Class SunPositionTests

    ''' <summary>
    ''' Flags for reaching the protected and private instance members that the tests call or read
    ''' through reflection.
    ''' </summary>
    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    'Makes the main window as the program's start does, and shows it.
    Private Shared Function OpenMainWindow() As Global.SunPosition.SunPosition
        Dim app As New Global.SunPosition.My.MyApplication
        ' Only this creation step is run, not the application's Run, so no message loop starts.
        ' MainForm is protected on the framework base class, so it is read through that type.
        GetType(Global.SunPosition.My.MyApplication).GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim form = CType(GetType(WindowsFormsApplicationBase).GetProperty("MainForm", Hidden).GetValue(app, Nothing), Global.SunPosition.SunPosition)
        form.Show()
        Return form
    End Function

    Private Shared Sub Press(ByVal form As Form, ByVal key As Keys)
        ' ProcessDialogKey is protected, so it is called by reflection to hand the key to the
        ' form's own dialog-key handling, as a key press would.
        GetType(Form).GetMethod("ProcessDialogKey", Hidden).Invoke(form, New Object() {key})
    End Sub

    'Runs the click and returns the text of the message box it shows, closing it, or Nothing.
    Private Shared Function MessageOf(ByVal click As Action) As String
        Dim shown As String = Nothing
        ' A modal message box keeps pumping messages, so this timer's Tick still fires while the
        ' click below is blocked. If no box appears, the click returns and the timer is disposed
        ' before it ever ticks, leaving the result Nothing.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    ' Finds the open message box by the name of Mono's message box window class.
                    ' Its text is then read from that class's private field.
                    Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                    If box Is Nothing Then Return
                    shown = CStr(box.GetType().GetField("msgbox_text", Hidden).GetValue(box))
                    box.Close()
                End Sub
            timer.Start()
            click()
        End Using
        Return shown
    End Function

    <Fact>
    Public Sub MainWindowOpens()
        Using form = OpenMainWindow()
            Assert.True(form.Visible)
            Assert.Equal("Find Sun Position by Date", form.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EnterCalculatesTheDefaultInput()
        Using form = OpenMainWindow()
            ' Enter is pressed with focus in the latitude box, so the calculation uses whatever
            ' values the form starts with.
            form.ActiveControl = form.txtLat
            Press(form, Keys.Enter)
            Assert.Equal("182.2°", form.txtSunAZ.Text)
            Assert.Equal("25.5°", form.txtSunEl.Text)
            Assert.Equal("Sun Shining", form.lblStatus.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Each row changes only the hour, month and day, leaving latitude, longitude and time zone at
    ''' their defaults. At 23:00 on 21 December the elevation is -60.5°, and a negative elevation
    ''' goes with the "Sun Below Horizon" status.
    ''' </summary>
    <Theory>
    <InlineData("23", "12", "21", "343.3°", "-60.5°", "Sun Below Horizon")>
    <InlineData("6", "6", "21", "78.9°", "21.4°", "Sun Shining")>
    <InlineData("18", "6", "21", "288.7°", "15.3°", "Sun Shining")>
    Public Sub CalculateButtonPlacesTheSun(ByVal hour As String, ByVal month As String, ByVal day As String,
                                           ByVal azimuth As String, ByVal elevation As String, ByVal status As String)
        Using form = OpenMainWindow()
            form.txtHR.Text = hour
            form.txtMonth.Text = month
            form.txtDay.Text = day
            form.cmdGo.PerformClick()
            Assert.Equal(azimuth, form.txtSunAZ.Text)
            Assert.Equal(elevation, form.txtSunEl.Text)
            Assert.Equal(status, form.lblStatus.Text)
        End Using
    End Sub

    <Theory>
    <InlineData("txtLat", "abc", "Latitude must be numeric and a decimal value from 0 to 90")>
    <InlineData("txtLat", "-1", "Latitude must be numeric and a decimal value from 0 to 90")>
    <InlineData("txtLong", "181", "Longitude must be numeric and a decimal value from -180 to +180")>
    <InlineData("txtTZ", "13", "Time Zone must be numeric and a value from -12 to +12")>
    <InlineData("txtHR", "24", "Hour value must be numeric and an integer value from 0 to 23")>
    <InlineData("txtMIN", "75", "Minute value must be numeric and a integer value from 0 to 59")>
    <InlineData("txtMonth", "0", "Month value must be numeric and a integer value from 1 to 12")>
    <InlineData("txtDay", "32", "Day value must be numeric and a integer value from 1 to 31 (month appropriate)")>
    Public Sub RefusedFieldShowsItsMessageAndKeepsTheResults(ByVal field As String, ByVal value As String, ByVal message As String)
        Using form = OpenMainWindow()
            ' The first click fills the results with the defaults, so the asserts below can show
            ' that a refused value leaves them untouched.
            form.cmdGo.PerformClick()
            ' Find searches nested containers too, and the first control with that name gets the
            ' bad value.
            form.Controls.Find(field, True)(0).Text = value
            Assert.Equal(message, MessageOf(AddressOf form.cmdGo.PerformClick))
            Assert.Equal("182.2°", form.txtSunAZ.Text)
            Assert.Equal("Sun Shining", form.lblStatus.Text)
        End Using
    End Sub

    <Fact>
    Public Sub QuestionMarkOpensCityPositionsWhoseCitiesCalculate()
        Using form = OpenMainWindow()
            form.Pos.PerformClick()
            ' Single also asserts that exactly one city window is open.
            Using cities = Application.OpenForms.OfType(Of Global.SunPosition.positions)().Single()
                Assert.True(cities.Visible)
                Assert.Equal("City Positions", cities.Text)
                Assert.NotEmpty(cities.lstCities.Items)
                For Each city As String In cities.lstCities.Items
                    ' Each item is read as a label, then a colon, then "latitude, longitude". Only
                    ' the text between the first and second colon is used.
                    Dim numbers = city.Split(":"c)(1).Split(","c)
                    form.txtLat.Text = numbers(0).Trim()
                    form.txtLong.Text = numbers(1).Trim()
                    ' No message box means the city's coordinates pass every check the calculate
                    ' button makes.
                    Assert.Null(MessageOf(AddressOf form.cmdGo.PerformClick))
                Next
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub LinkHandsTheAddressToTheHelpViewer()
        ' GetTempFileName creates an empty file. The script appends the address it is given plus a
        ' newline, so a trailing newline marks that it has run.
        Dim record = Path.GetTempFileName()
        Dim viewer = record & ".sh"
        File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$1"" > " & record & vbLf)
        Process.Start("chmod", "+x " & viewer).WaitForExit()
        ' The test relies on this variable naming the program that opened links are handed to.
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
        Using form = OpenMainWindow()
            ' OnLinkClicked is protected, so it is invoked directly for the label's first link.
            GetType(LinkLabel).GetMethod("OnLinkClicked", Hidden).Invoke(form.LinkLabel1,
                New Object() {New LinkLabelLinkClickedEventArgs(form.LinkLabel1.Links(0))})
            ' The viewer runs as a separate process, so this waits up to about ten seconds (100
            ' tries of 100 ms) for it to write.
            For wait = 1 To 100
                If File.ReadAllText(record).EndsWith(vbLf) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Equal("http://www.prinolix.example/" & vbLf, File.ReadAllText(record))
        End Using
    End Sub

    <Fact>
    Public Sub EscapeEndsTheProgram()
        ' No Using block here, since Escape is expected to close and dispose the form itself.
        Dim form = OpenMainWindow()
        Press(form, Keys.Escape)
        Assert.True(form.IsDisposed)
    End Sub

End Class
