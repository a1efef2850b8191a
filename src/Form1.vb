' Runs a single form that counts how often a keyword appears in a block of text and reports its
' density as a percentage of the word count. On load it reads the title, company name, ad
' switches, ad links and ad images from a RESX file beside the program, then sizes the form to fit
' whichever ads are shown. The keyword and text are saved as two plain files in a shared
' application-data folder each time a calculation runs and when the form closes. They are read
' back at the end of loading.
Imports System.IO
Imports System.Resources
Public Class Form1
    Dim blnZalnezoMachine As Boolean
    ''' <summary>
    ''' Ad links are read from the RESX file during load and opened when the matching picture box is
    ''' clicked.
    ''' </summary>
    Dim strGLOBAL_BottomAdLink As String
    Dim strGLOBAL_LeftAdLink As String
    Dim strGLOBAL_RightAdLink As String

    ''' <summary>
    ''' Kept only so the About dialog can show it.
    ''' </summary>
    Dim strCompanyName As String
    Dim strProgramDataFolder As String

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The folder is created here, before RestoreSettings and SaveSettings, so that writing the
        ' two text files later does not fail on a missing directory.
        strProgramDataFolder = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Density Analyzer"
        If Not Directory.Exists(strProgramDataFolder) Then Directory.CreateDirectory(strProgramDataFolder)

        blnZalnezoMachine = Directory.Exists("C:\Users\zalnezo\Documents\Visual Studio 2017\Projects\RALVINEX en JALVAZO")

        Dim chkInsertBottom As Boolean
        Dim chkInsertLeft As Boolean
        Dim chkInsertRight As Boolean
        Dim resx As ResXResourceSet

        If File.Exists("resources.resx") Then
            resx = New ResXResourceSet("Resources.resx")
            '===
            Dim strName As String = resx.GetString("txtName")
            strCompanyName = resx.GetString("txtCompanyName")

            ' GetObject returns an Object, which is converted to Boolean implicitly.
            chkInsertBottom = resx.GetObject("chkInsertBottomAd")
            strGLOBAL_BottomAdLink = resx.GetString("txtAdLink728x90")

            chkInsertLeft = resx.GetObject("chkInsertLeftAd")
            chkInsertRight = resx.GetObject("chkInsertRightAd")
            strGLOBAL_LeftAdLink = resx.GetString("txtAdLink160x600_LEFT")
            strGLOBAL_RightAdLink = resx.GetString("txtAdLink160x600_RIGHT")
            '===

            Me.Text = strName
        Else
            MsgBox("Required RESX file is missing. The software will close.", MsgBoxStyle.OkOnly, "Error")

            ' KillApp ends the process at once, so the ad code below, which reads images from
            ' resx, is not reached without a loaded resource set.
            KillApp()
        End If

        '================
        If chkInsertBottom Then
            picBottomAd.Visible = True
            picBottomAd.Image = resx.GetObject("bottom_png", True)
        Else
            picBottomAd.Visible = False
        End If

        If chkInsertLeft Then
            picLeftAd.Visible = True
            picLeftAd.Image = resx.GetObject("left_png", True)
        Else
            picLeftAd.Visible = False
        End If

        If chkInsertRight Then
            picRightAd.Visible = True
            picRightAd.Image = resx.GetObject("right_png", True)
        Else
            picRightAd.Visible = False
        End If

        '=========
        If Not chkInsertLeft And Not chkInsertRight And Not chkInsertBottom Then
            pnlMain.Top = 30
            pnlMain.Left = 0
            Me.Width = pnlMain.Width
            Me.Height = pnlMain.Height + 75
        ElseIf Not chkInsertLeft And Not chkInsertRight And chkInsertBottom Then
            pnlMain.Left = 0
            picBottomAd.Left = 10
            Me.Width = picBottomAd.Width + 35
        ElseIf chkInsertLeft And Not chkInsertRight And chkInsertBottom Then
            Me.Width = picRightAd.Left + 15
        ElseIf chkInsertLeft And Not chkInsertRight And Not chkInsertBottom Then
            pnlMain.Top = 50
            Me.Width = picRightAd.Left
            Me.Height = picLeftAd.Top + picLeftAd.Height + 50

        ElseIf Not chkInsertLeft And chkInsertRight And Not chkInsertBottom Then
            pnlMain.Top = 50
            pnlMain.Left = 0
            picRightAd.Left = pnlMain.Left + pnlMain.Width + 15
            Me.Width = pnlMain.Width + 15 + picRightAd.Width + 15 + 10
            Me.Height = picLeftAd.Top + picLeftAd.Height + 50

        ElseIf Not chkInsertLeft And chkInsertRight And chkInsertBottom Then
            pnlMain.Left = 10
            picRightAd.Left = pnlMain.Left + pnlMain.Width + 10
            picBottomAd.Left = 10
            Me.Width = picBottomAd.Width + 15 + picRightAd.Width + 15 + 15

        ElseIf chkInsertLeft And chkInsertRight And Not chkInsertBottom Then 'only left and right 
            pnlMain.Top = 50

        Else
        End If
        '================


        lblKeywordOccurrence.Text = "-"
        lblKeywordDensity.Text = "-"
        lblTotalWordCount.Text = "-"


        RestoreSettings()
    End Sub

    Private Sub SaveSettings()
        ' Both files are overwritten in full each time, so they always hold the most recent
        ' keyword and text.
        File.WriteAllText(strProgramDataFolder & "\Keyword.txt", txtKeyword.Text)
        File.WriteAllText(strProgramDataFolder & "\Text.txt", txtText.Text)
    End Sub

    Private Sub RestoreSettings()
        ' Each file is restored only if it exists, so a first run leaves the boxes with their
        ' designer defaults.
        If File.Exists(strProgramDataFolder & "\Keyword.txt") Then txtKeyword.Text = File.ReadAllText(strProgramDataFolder & "\Keyword.txt")
        If File.Exists(strProgramDataFolder & "\Text.txt") Then txtText.Text = File.ReadAllText(strProgramDataFolder & "\Text.txt")
    End Sub

    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
        If txtKeyword.Text.Trim = "" Then
            MsgBox("Please enter a keyword", MsgBoxStyle.OkOnly, Me.Text)
            txtKeyword.Focus()
            Exit Sub
        End If

        If txtText.Text.Trim = "" Then
            MsgBox("Please enter the text to analyze", MsgBoxStyle.OkOnly, Me.Text)
            txtText.Focus()
            Exit Sub
        End If

        ' Input is saved only after both checks pass, so empty values never overwrite the stored
        ' ones.
        SaveSettings()

        Try
            ' Each line break (CR LF, or LF alone as Mono's TextBox types it) becomes a space so that
            ' words on separate lines are not joined.
            Dim strText As String = Replace(Replace(txtText.Text.Trim, Chr(13) & Chr(10), " "), Chr(10), " ").Trim

            Dim intOccurence As Integer = GetStringOccurences(strText, txtKeyword.Text.Trim)

            Dim intTotalWordCount As Integer = 0
            ' The text is split on single spaces, and empty pieces are skipped, so "a  b" splits
            ' into "a", "", "b" and counts as 2 words.
            For i As Integer = 0 To strText.Split(" ").Length - 1
                If Len(strText.Split(" ")(i).Trim) > 0 Then
                    intTotalWordCount += 1
                End If
            Next

            ' The text is non-empty after trimming, so the count is at least 1 here. For example,
            ' 3 occurrences in 40 words gives 3 / 40 * 100 = 7.5, shown as "7.5%".
            Dim decDensity As Decimal = Math.Round(intOccurence / intTotalWordCount * 100, 1)

            lblKeywordDensity.Text = decDensity & "%"
            lblKeywordOccurrence.Text = intOccurence
            lblTotalWordCount.Text = intTotalWordCount


        Catch ex As Exception
            MsgBox("An error has occured, please enter valid numbers.", MsgBoxStyle.Critical, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Counts case-insensitive, non-overlapping matches, including matches inside longer words, so
    ''' "cat" is found in "category". In "banana", "ana" matches at index 1, and the search resumes
    ''' at 4 and finds nothing, giving 1. The caller makes sure the keyword is not empty.
    ''' </summary>
    Public Function GetStringOccurences(ByVal sInputStr As String, ByVal sSrchString As String) As Integer
        Dim intPosition As Integer
        Dim intCnt As Integer
        Do
            intPosition = LCase(sInputStr).IndexOf(LCase(sSrchString), intPosition)
            If intPosition <> -1 Then
                intCnt = intCnt + 1
                ' Skipping past the whole match is what makes the count non-overlapping.
                intPosition += sSrchString.Length
            End If
        Loop Until intPosition = -1
        GetStringOccurences = intCnt
    End Function

    Private Sub KillApp()
        End
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Exit calls Close, which also reaches this handler, so the inputs are saved on every
        ' normal close before the process ends.
        SaveSettings()
        KillApp()
    End Sub

    Private Sub PicLeftAd_Click(sender As Object, e As EventArgs) Handles picLeftAd.Click
        ' Process.Start hands the stored link to the shell, which opens it with its default
        ' handler.
        System.Diagnostics.Process.Start(strGLOBAL_LeftAdLink)
    End Sub

    Private Sub PicBottomAd_Click(sender As Object, e As EventArgs) Handles picBottomAd.Click
        System.Diagnostics.Process.Start(strGLOBAL_BottomAdLink)
    End Sub

    Private Sub PicRightAd_Click(sender As Object, e As EventArgs) Handles picRightAd.Click
        System.Diagnostics.Process.Start(strGLOBAL_RightAdLink)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        Dim aboutForm As New frmAbout()
        ' The About dialog gets its company and software name from the values loaded from the RESX
        ' file.
        aboutForm.strCompanyName = strCompanyName
        aboutForm.strSoftwareName = Me.Text

        aboutForm.ShowDialog()
    End Sub

    Public Sub ExtractFileFromResource(ByVal resourceName As String, ByVal strDestinationFilename As String)
        Dim assembly = System.Reflection.Assembly.GetExecutingAssembly()

        ' Copies an embedded manifest resource byte for byte into the destination file.
        ' FileMode.Create replaces any existing file.
        Using resource = assembly.GetManifestResourceStream(resourceName)
            Using file = New FileStream(strDestinationFilename, FileMode.Create, FileAccess.Write)
                resource.CopyTo(file)
            End Using
        End Using
    End Sub

End Class
