' Each test starts Form1 as the program does (Show runs Form1_Load) and disposes it: closing it
' would end the test process (KillApp), and a MsgBox would wait for a person.
Public Class Form1Tests
    ''' <summary>
    ''' Build folder captured before any test changes directory; StartWith returns the working
    ''' directory here so that later tests find the shipped resources.resx.
    ''' </summary>
    Private ReadOnly strBuildFolder As String = AppDomain.CurrentDomain.BaseDirectory

    ' Starts a Form1 from a new working directory whose resources.resx holds these name, value pairs.
    Private Function StartWith(ParamArray entries() As Object) As Form1
        ' A fresh random temp folder per call keeps one test's resources.resx from leaking into
        ' another.
        Dim strFolder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(strFolder)
        Using writer As New Resources.ResXResourceWriter(Path.Combine(strFolder, "resources.resx"))
            ' Entries come as name, value pairs, so an odd count makes entries(i + 1) run past the
            ' end and throw.
            For i = 0 To entries.Length - 1 Step 2
                writer.AddResource(entries(i), entries(i + 1))
            Next
        End Using
        ' Form1_Load runs during Show, so the working directory must point at the new folder
        ' before Show and not only before the constructor.
        Directory.SetCurrentDirectory(strFolder)
        Try
            Dim f As New Form1()
            f.Show()
            Return f
        Finally
            ' Restored in Finally so that a failing constructor or Show still leaves later tests
            ' in the build folder.
            Directory.SetCurrentDirectory(strBuildFolder)
        End Try
    End Function

    <Fact>
    Public Sub StartsFromTheShippedResourcesResxWithAllAdsShown()
        Using f As New Form1()
            f.Show()
            Assert.Equal("Density Analyzer", f.Text)
            Assert.Equal({"-", "-", "-"}, {f.lblKeywordDensity.Text, f.lblKeywordOccurrence.Text, f.lblTotalWordCount.Text})
            For Each pic In {f.picLeftAd, f.picRightAd, f.picBottomAd}
                Assert.True(pic.Visible)
                Assert.NotNull(pic.Image)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub StartsWithoutAdsWhenNoAdFlagIsSet()
        Using f = StartWith("txtName", "Written by the test")
            Assert.Equal("Written by the test", f.Text)
            Assert.False(f.picLeftAd.Visible Or f.picRightAd.Visible Or f.picBottomAd.Visible)
            ' With no ad flag set, the main panel moves to the top-left below a 30-pixel strip,
            ' and the form shrinks to the panel's width.
            Assert.Equal(New Drawing.Point(0, 30), f.pnlMain.Location)
            Assert.Equal(f.pnlMain.Width, f.Width)
        End Using
    End Sub

    <Fact>
    Public Sub CalculateShowsDensityOccurrencesAndWordCount()
        Using f As New Form1()
            f.Show()
            f.txtKeyword.Text = "cat"
            f.txtText.Text = "The cat sat." & vbCrLf & "A Cat and a  category" & vbLf & "of cats"
            f.btnCalculate.PerformClick()
            ' Ten words despite the double space and both line-break kinds; four case-insensitive
            ' substring hits (cat, Cat, category, cats); 4 / 10 gives 40%.
            Assert.Equal({"40%", "4", "10"}, {f.lblKeywordDensity.Text, f.lblKeywordOccurrence.Text, f.lblTotalWordCount.Text})
        End Using
    End Sub

    <Fact>
    Public Sub OccurrencesDoNotOverlap()
        Using f As New Form1()
            ' Overlapping matches would give 3 (positions 0, 1, 2); 2 means the search resumes
            ' after each match.
            Assert.Equal(2, f.GetStringOccurences("aaaa", "aa"))
        End Using
    End Sub

    <Fact>
    Public Sub LastInputsComeBackAtTheNextStart()
        ' A unique keyword proves the second form's values come from this run's save and not from
        ' an earlier one.
        Dim strKeyword = "kw" & Guid.NewGuid().ToString("N")
        Using f As New Form1()
            f.Show()
            f.txtKeyword.Text = strKeyword
            f.txtText.Text = "text with " & strKeyword
            f.btnCalculate.PerformClick()
        End Using
        Using f As New Form1()
            f.Show()
            Assert.Equal(strKeyword, f.txtKeyword.Text)
            Assert.Equal("text with " & strKeyword, f.txtText.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HelpAboutShowsTheSoftwareAndCompanyNames()
        Using f As New Form1()
            f.Show()
            Dim strShown As String = Nothing
            Dim blnClicked As Boolean
            ' The first tick that finds an open frmAbout records its labels and clicks OK; a later
            ' tick finding one still open records a failure text and closes it.
            Dim timer As New Timer() With {.Interval = 200}
            AddHandler timer.Tick,
                Sub()
                    For Each about In Application.OpenForms.OfType(Of frmAbout)().ToList()
                        If blnClicked Then
                            ' OK did not close it: close it so that the test ends, and fails.
                            strShown = "still open after OK"
                            about.Close()
                        Else
                            strShown = about.lblSoftwareName.Text & " | " & about.lblCompanyName.Text
                            blnClicked = True
                            about.btnOK.PerformClick()
                        End If
                    Next
                End Sub
            timer.Start()
            f.AboutToolStripMenuItem.PerformClick()
            timer.Dispose()
            Assert.Equal("Density Analyzer | Example Company", strShown)
        End Using
    End Sub

    <Fact>
    Public Sub ClickOnAnAdOpensItsLink()
        ' Mono cannot open a URL, so the link is a script that leaves a marker file.
        Dim strMarker = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        ' The path is single-quoted in the script so that the shell treats it as one argument.
        File.WriteAllText(strMarker & ".sh", "#!/bin/sh" & vbLf & "touch '" & strMarker & "'" & vbLf)
        ' Waiting for chmod makes the script executable before the ad is clicked.
        Process.Start("chmod", "+x " & strMarker & ".sh").WaitForExit()
        Using f = StartWith("chkInsertLeftAd", True, "txtAdLink160x600_LEFT", strMarker & ".sh")
            ' PictureBox has no PerformClick, so the protected OnClick is invoked through
            ' reflection to raise Click as a user would.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.picLeftAd, {EventArgs.Empty})
        End Using
        Dim watch = Stopwatch.StartNew()
        ' Polls for up to 10 seconds, because the link runs in a separate process that may finish
        ' after the form is disposed.
        While Not File.Exists(strMarker) AndAlso watch.ElapsedMilliseconds < 10000
            Threading.Thread.Sleep(100)
        End While
        Assert.True(File.Exists(strMarker))
    End Sub

    <Fact>
    Public Sub ExtractFileFromResourceWritesTheEmbeddedResource()
        Dim strFile = Path.GetTempFileName()
        Using f As New Form1()
            f.ExtractFileFromResource("Density_Analyzer.Form1.resources", strFile)
        End Using
        Dim expected As New MemoryStream()
        ' Expected bytes come straight from the assembly's manifest resource, so the file must
        ' match it byte for byte.
        GetType(Form1).Assembly.GetManifestResourceStream("Density_Analyzer.Form1.resources").CopyTo(expected)
        Assert.Equal(expected.ToArray(), File.ReadAllBytes(strFile))
    End Sub
End Class
