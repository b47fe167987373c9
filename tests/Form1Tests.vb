Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32

' Each test drives Form1 as the program shows it. Closing Form1 ends the process (KillApp), so the
' forms are only hidden; the missing data file and File > Exit are checked by running the program.
Public Class Form1Tests

    ' Shows a new Form1 started in a folder of its own, whose resources.resx is the shipped one or,
    ' when entries are given, holds just those.
    Private Shared Function ShowForm1(Optional entries As Dictionary(Of String, Object) = Nothing) As Form1
        ' A random folder name per call gives each form its own resources.resx, so tests never
        ' share or overwrite each other's data file.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        If entries Is Nothing Then
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "resources.resx"), Path.Combine(folder, "resources.resx"))
        Else
            ' Only the given entries are written; leaving the Using block generates and closes the
            ' file before Form1 reads it.
            Using writer As New Resources.ResXResourceWriter(Path.Combine(folder, "resources.resx"))
                For Each entry In entries
                    writer.AddResource(entry.Key, entry.Value)
                Next
            End Using
        End If
        ' Form1 is created only after the switch, so it starts in this folder.
        Environment.CurrentDirectory = folder
        Dim form As New Form1
        ' Show rather than ShowDialog returns at once, so the test keeps control of the thread.
        form.Show()
        Return form
    End Function

    ' Starts a timer that hands the first modal window to open to handleWindow, which closes it.
    Private Shared Sub OnModalWindow(handleWindow As Action(Of Form))
        ' A Windows Forms timer ticks on the UI thread while a modal dialog pumps messages, so
        ' this handler runs even though the caller is blocked inside the dialog's PerformClick.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each window As Form In Application.OpenForms
                                       If window.Modal Then
                                           ' Stopping before the handler runs means only the first
                                           ' modal window found is handed over.
                                           timer.Stop()
                                           handleWindow(window)
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' The order is spend, views, clicks, orders, revenue, matching the first five columns of the
    ''' calculation data.
    ''' </summary>
    Private Shared Sub EnterInputs(form As Form1, ParamArray inputs As String())
        form.txtAdSpend.Text = inputs(0)
        form.txtAdViews.Text = inputs(1)
        form.txtAdClicks.Text = inputs(2)
        form.txtOrdersFromAds.Text = inputs(3)
        form.txtRevenueFromAds.Text = inputs(4)
    End Sub

    Private Shared Function Results(form As Form1) As String()
        ' The order is CPC, ROI, CPO, CTR, CR, the same as the expected columns of the theory.
        Return {form.lblCPC.Text, form.lblROI.Text, form.lblCPO.Text, form.lblCTR.Text, form.lblCR.Text}
    End Function

    <Fact>
    Public Sub Start_TakesTitleFromDataFileAndShowsDashes()
        Dim form As Form1 = ShowForm1()
        Assert.Equal("ROI Calculator", form.Text)
        Assert.Equal({"-", "-", "-", "-", "-"}, Results(form))
        form.Hide()
    End Sub

    <Fact>
    Public Sub Banners_FollowTheFlagsAndMissingFlagsCountAsFalse()
        Dim bare As Form1 = ShowForm1(New Dictionary(Of String, Object) From {{"txtName", "Bare"}})
        Assert.False(bare.picLeftAd.Visible Or bare.picRightAd.Visible Or bare.picBottomAd.Visible)
        Assert.Equal(bare.pnlMain.Width, bare.Width)
        ' With no banners the form fits the main panel: equal width, and a height exactly 75
        ' larger.
        Assert.Equal(bare.pnlMain.Height + 75, bare.Height)
        bare.Hide()

        Dim full As Form1 = ShowForm1()
        For Each banner As PictureBox In {full.picLeftAd, full.picRightAd, full.picBottomAd}
            Assert.True(banner.Visible)
            Assert.NotNull(banner.Image)
        Next
        full.Hide()
    End Sub

    <Fact>
    Public Sub BannerClick_StartsTheBannersLink()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim marker As String = Path.Combine(folder, "clicked")
        Dim script As String = Path.Combine(folder, "link.sh")
        ' The banner link points at this script, and starting it creates the marker file, which
        ' shows the link was really launched.
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch '" & marker & "'" & vbLf)
        ' Waiting for chmod matters, because the script must be executable before the click starts
        ' it.
        Process.Start("chmod", "+x " & script).WaitForExit()
        Dim form As Form1 = ShowForm1(New Dictionary(Of String, Object) From {
            {"txtName", "Banner"}, {"chkInsertLeftAd", True}, {"txtAdLink160x600_LEFT", script}})

        ' OnClick is protected, so reflection raises Click on the banner as a user click would.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.picLeftAd, {EventArgs.Empty})

        ' The link runs in another process, so the marker is polled every 100 ms for up to 10
        ' seconds.
        Dim deadline As Date = Now.AddSeconds(10)
        Do Until File.Exists(marker) OrElse Now > deadline
            Threading.Thread.Sleep(100)
        Loop
        Assert.True(File.Exists(marker))
        form.Hide()
    End Sub

    ''' <summary>
    ''' Row one: CPC 100/50 = $2, ROI (250-100)/100 = 150%, CPO 100/5 = $20, CTR 50/1000 = 5%, CR
    ''' 5/50 = 10%; row two gives 40/120 = 33.33% and 3/40 = 7.50%; in the de-DE row ROI
    ''' (1100-100)/100 = 1000% is grouped as 1.000%.
    ''' </summary>
    <Theory>
    <InlineData("100", "1000", "50", "5", "250", "$2", "150%", "$20", "5%", "10%")>
    <InlineData("100", "120", "40", "3", "250", "$2.50", "150%", "$33.33", "33.33%", "7.50%")>
    <InlineData("100.5", "1000", "50", "5", "250.25", "$2.01", "149%", "$20.10", "5%", "10%")>
    <InlineData("100", "1000", "50", "5", "1100", "$2", "1.000%", "$20", "5%", "10%", "de-DE")>
    Public Sub Calculate_FormatsTheFiveMetrics(spend As String, views As String, clicks As String, orders As String, revenue As String,
                                               cpc As String, roi As String, cpo As String, ctr As String, cr As String,
                                               Optional culture As String = "en-US")
        ' The caller's culture is restored in Finally, so later tests are unaffected even when an
        ' assertion fails.
        Dim callerCulture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The culture is set before the form is created, so all parsing and formatting happens
        ' under it.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(culture)
        Try
            Dim form As Form1 = ShowForm1()
            EnterInputs(form, spend, views, clicks, orders, revenue)
            form.btnCalculate.PerformClick()
            Assert.Equal({cpc, roi, cpo, ctr, cr}, Results(form))
            form.Hide()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = callerCulture
        End Try
    End Sub

    <Fact>
    Public Sub Calculate_WithAFieldThatIsNotANumber_FocusesItAndChangesNoResult()
        Dim form As Form1 = ShowForm1()
        EnterInputs(form, "100", "1000", "many", "5", "250")
        Dim caption As String = Nothing
        ' The handler is set up before the click, because the message box blocks PerformClick
        ' until something closes it.
        OnModalWindow(Sub(message)
                          caption = message.Text
                          message.Close()
                      End Sub)
        form.btnCalculate.PerformClick()
        Assert.Equal(form.Text, caption)
        ' Focus moves to the field that held "many".
        Assert.Same(form.txtAdClicks, form.ActiveControl)
        Assert.Equal({"-", "-", "-", "-", "-"}, Results(form))
        form.Hide()
    End Sub

    <Fact>
    Public Sub Settings_InputsOfACalculationComeBackAtTheNextStart()
        ' Deleting the stored settings (False: no error if absent) makes the first start show
        ' empty inputs.
        Registry.CurrentUser.DeleteSubKeyTree("Software\ROI Calculator", False)
        Dim first As Form1 = ShowForm1()
        Assert.Equal("", first.txtAdSpend.Text)
        EnterInputs(first, "101", "1001", "51", "6", "251")
        ' The inputs survive the move to a new folder, so they are kept in the registry, not
        ' beside the data file.
        first.btnCalculate.PerformClick()
        first.Hide()

        Dim second As Form1 = ShowForm1()
        Assert.Equal({"101", "1001", "51", "6", "251"},
                     {second.txtAdSpend.Text, second.txtAdViews.Text, second.txtAdClicks.Text, second.txtOrdersFromAds.Text, second.txtRevenueFromAds.Text})
        second.Hide()
    End Sub

    <Fact>
    Public Sub About_ShowsSoftwareAndCompanyNames()
        Dim form As Form1 = ShowForm1()
        Dim shown As String() = Nothing
        OnModalWindow(Sub(window)
                          ' This assignment narrows Form to frmAbout, so it throws if another kind
                          ' of modal window opens first.
                          Dim about As frmAbout = window
                          shown = {about.Text, about.lblSoftwareName.Text, about.lblCompanyName.Text}
                          ' Closing through OK lets the menu item's PerformClick return.
                          about.btnOK.PerformClick()
                      End Sub)
        form.AboutToolStripMenuItem.PerformClick()
        Assert.Equal({"About ROI Calculator", "ROI Calculator", "Your Company"}, shown)
        form.Hide()
    End Sub

    <Fact>
    Public Sub ExtractFileFromResource_ReplacesTheFileWithTheResource()
        Dim destination As String = Path.GetTempFileName()
        ' Filling the file with 100001 zero bytes first means leftover or appended data would fail
        ' the byte comparison.
        File.WriteAllBytes(destination, New Byte(100000) {})
        Dim expected As New MemoryStream
        GetType(Form1).Assembly.GetManifestResourceStream("ROI_Calculator.Form1.resources").CopyTo(expected)

        ' The form is never shown; Call allows invoking a method directly on the New expression.
        Call New Form1().ExtractFileFromResource("ROI_Calculator.Form1.resources", destination)

        Assert.Equal(expected.ToArray(), File.ReadAllBytes(destination))
    End Sub

End Class
