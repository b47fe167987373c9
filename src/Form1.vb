' Drives the main window of a calculator for ad campaign figures. On load it reads the window
' title, company name, ad switches, ad links and ad images from a .resx file, shows or hides three
' ad pictures and sizes the form to match, then refills the five input boxes from the current
' user's registry. Calculate checks the five inputs, saves them to the registry and fills five
' result labels. Closing the form saves the inputs again. Clicking an ad picture starts the link
' that was read at load.
Imports System.IO
Imports Microsoft.Win32


Public Class Form1

    Dim blnZalnezoMachine As Boolean
    ''' <summary>
    ''' Set from the .resx file on load and passed to Process.Start when the matching ad picture is
    ''' clicked.
    ''' </summary>
    Dim strGLOBAL_BottomAdLink As String
    Dim strGLOBAL_LeftAdLink As String
    Dim strGLOBAL_RightAdLink As String
    ''' <summary>
    ''' Read from the .resx file on load and passed to the About dialog.
    ''' </summary>
    Dim strCompanyName As String

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim chkInsertBottomAd As Boolean
        Dim chkInsertLeftAd As Boolean
        Dim chkInsertRightAd As Boolean
        Dim rsx As Resources.ResXResourceSet

        ' Builds a folder path under the all-users application data folder and creates the folder
        ' if it is absent.
        strProgramDataFolder = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\ROI Calculator"
        If Not Directory.Exists(strProgramDataFolder) Then Directory.CreateDirectory(strProgramDataFolder)


        ' This is to check if the application is running on the developer machine...
        blnZalnezoMachine = Directory.Exists("C:\Users\zalnezo\Documents\Visual Studio 2017\Projects\RALVINEX en JALVAZO")

        ' The relative path is resolved against the current working directory, not the
        ' executable's folder.
        If File.Exists("resources.resx") Then
            rsx = New Resources.ResXResourceSet("Resources.resx")
            Me.Text = rsx.GetString("txtName")
            strCompanyName = rsx.GetString("txtCompanyName")
            ' GetObject returns Object, and the result is converted implicitly to Boolean, as in
            ' the next two switch reads.
            chkInsertBottomAd = rsx.GetObject("chkInsertBottomAd")
            strGLOBAL_BottomAdLink = rsx.GetString("txtAdLink728x90")
            chkInsertLeftAd = rsx.GetObject("chkInsertLeftAd")
            chkInsertRightAd = rsx.GetObject("chkInsertRightAd")
            strGLOBAL_LeftAdLink = rsx.GetString("txtAdLink160x600_LEFT")
            strGLOBAL_RightAdLink = rsx.GetString("txtAdLink160x600_RIGHT")
        Else
            MsgBox("Required RESX file is missing. The software will close.", vbOKOnly, "Error")
            KillApp()
        End If

        If chkInsertBottomAd Then
            picBottomAd.Visible = True
            ' The True argument makes the resource name lookup ignore case.
            picBottomAd.Image = rsx.GetObject("bottom_png", True)
        Else
            picBottomAd.Visible = False
        End If

        If chkInsertLeftAd Then
            picLeftAd.Visible = True
            picLeftAd.Image = rsx.GetObject("left_png", True)
        Else
            picLeftAd.Visible = False
        End If

        If chkInsertRightAd Then
            picRightAd.Visible = True
            picRightAd.Image = rsx.GetObject("right_png", True)
        Else
            picRightAd.Visible = False
        End If

        ' Each branch below handles one of the eight combinations of the three ad switches and
        ' positions the controls for it. With no ads, the panel sits at top 30 and the form is the
        ' panel's width and 75 pixels taller than the panel. The branches for left and right
        ' without bottom, and for all three ads, keep most of the designer layout.
        If Not chkInsertLeftAd And Not chkInsertRightAd And Not chkInsertBottomAd Then
            pnlMain.Top = 30
            pnlMain.Left = 0
            Me.Width = pnlMain.Width
            Me.Height = pnlMain.Height + 75

        ElseIf Not chkInsertLeftAd And Not chkInsertRightAd And chkInsertBottomAd Then
            pnlMain.Left = 0
            picBottomAd.Left = 10
            Me.Width = picBottomAd.Width + 35

        ElseIf chkInsertLeftAd And Not chkInsertRightAd And chkInsertBottomAd Then
            Me.Width = picRightAd.Left + 15

        ElseIf chkInsertLeftAd And Not chkInsertRightAd And Not chkInsertBottomAd Then
            pnlMain.Top = 50
            Me.Width = picRightAd.Left
            Me.Height = picLeftAd.Top + picLeftAd.Height + 50

        ElseIf Not chkInsertLeftAd And chkInsertRightAd And Not chkInsertBottomAd Then
            pnlMain.Top = 50
            pnlMain.Left = 0
            picRightAd.Left = pnlMain.Left + pnlMain.Width + 15
            Me.Width = pnlMain.Width + 15 + picRightAd.Width + 15 + 10
            Me.Height = picLeftAd.Top + picLeftAd.Height + 50

        ElseIf Not chkInsertLeftAd And chkInsertRightAd And chkInsertBottomAd Then
            pnlMain.Left = 10
            picRightAd.Left = pnlMain.Left + pnlMain.Width + 10
            picBottomAd.Left = 10
            Me.Width = picBottomAd.Width + 15 + picRightAd.Width + 15 + 15

        ElseIf chkInsertLeftAd And chkInsertRightAd And Not chkInsertBottomAd Then
            pnlMain.Top = 50

        ElseIf chkInsertLeftAd And chkInsertRightAd And chkInsertBottomAd Then

        End If

        ' A dash shows that nothing has been calculated yet.
        lblROI.Text = "-"
        lblCPC.Text = "-"
        lblCPO.Text = "-"
        lblCR.Text = "-"
        lblCTR.Text = "-"

        RestoreSettings()

    End Sub

    Private Sub SaveSettings()
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\ROI Calculator")
            ' Each box's text is stored as a registry value named after the control's Name.
            ' CreateSubKey opens the key, or creates it if missing.
            For Each txt As TextBox In {txtAdSpend, txtAdViews, txtAdClicks, txtOrdersFromAds, txtRevenueFromAds}
                key.SetValue(txt.Name, txt.Text)
            Next
        End Using
    End Sub

    Private Sub RestoreSettings()
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\ROI Calculator")
            ' OpenSubKey returns Nothing when the key has never been written, for example on first
            ' run, so the designer defaults stay.
            If key Is Nothing Then Exit Sub
            For Each txt As TextBox In {txtAdSpend, txtAdViews, txtAdClicks, txtOrdersFromAds, txtRevenueFromAds}
                ' Passing the current text as the default keeps it when a single value is missing.
                txt.Text = key.GetValue(txt.Name, txt.Text)
            Next
        End Using
    End Sub

    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
        ' The fields are checked in order, and the first non-numeric one gets focus and stops the
        ' calculation. Nothing is saved or recalculated until all five pass.
        If Not IsNumeric(txtAdSpend.Text) Then MsgBox("Please enter a valid number for Ad Spend", vbOKOnly, Me.Text) : txtAdSpend.Focus() : Exit Sub
        If Not IsNumeric(txtAdViews.Text) Then MsgBox("Please enter a valid number for Ad Views", vbOKOnly, Me.Text) : txtAdViews.Focus() : Exit Sub
        If Not IsNumeric(txtAdClicks.Text) Then MsgBox("Please enter a valid number for Ad Clicks", vbOKOnly, Me.Text) : txtAdClicks.Focus() : Exit Sub
        If Not IsNumeric(txtOrdersFromAds.Text) Then MsgBox("Please enter a valid number for Orders from Ads", vbOKOnly, Me.Text) : txtOrdersFromAds.Focus() : Exit Sub
        If Not IsNumeric(txtRevenueFromAds.Text) Then MsgBox("Please enter a valid number for Revenue from Ads", vbOKOnly, Me.Text) : txtRevenueFromAds.Focus() : Exit Sub

        SaveSettings()


        ' Cost Per Click
        lblCPC.Text = "$" & String.Format("{0:n}", Math.Round(CDbl(txtAdSpend.Text) / CDbl(txtAdClicks.Text), 2))

        ' Appends "0" when the first "." is followed by a single digit. For example, "$2.5"
        ' becomes "$2.50".
        If InStr(lblCPC.Text, ".") > 0 And InStr(lblCPC.Text, ".") = Len(lblCPC.Text) - 1 Then lblCPC.Text = lblCPC.Text & "0"

        ' ROI (ROAS)
        lblROI.Text = String.Format("{0:n}", Math.Round((CDbl(txtRevenueFromAds.Text) - CDbl(txtAdSpend.Text)) / CDbl(txtAdSpend.Text) * 100, 0)) & "%"

        ' Cost Per Order
        lblCPO.Text = "$" & String.Format("{0:n}", Math.Round(CDbl(txtAdSpend.Text) / CDbl(txtOrdersFromAds.Text), 2))
        If InStr(lblCPO.Text, ".") > 0 And InStr(lblCPO.Text, ".") = Len(lblCPO.Text) - 1 Then lblCPO.Text = lblCPO.Text & "0"

        ' CTR
        lblCTR.Text = String.Format("{0:n}", Math.Round(CDbl(txtAdClicks.Text) / CDbl(txtAdViews.Text) * 100, 2)) & "%"


        ' Conversion Rate
        lblCR.Text = String.Format("{0:n}", Math.Round(CDbl(txtOrdersFromAds.Text) / CDbl(txtAdClicks.Text) * 100, 2)) & "%"

        ' Runs last, after the padding above, so a whole value loses its zero fraction: "$2.00"
        ' becomes "$2", "1,000.00%" becomes "1,000%". Every decimal separator followed by "00" is removed.
        lblCPC.Text = Replace(lblCPC.Text, Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator & "00", "")
        lblROI.Text = Replace(lblROI.Text, Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator & "00", "")
        lblCPO.Text = Replace(lblCPO.Text, Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator & "00", "")
        lblCTR.Text = Replace(lblCTR.Text, Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator & "00", "")
        lblCR.Text = Replace(lblCR.Text, Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator & "00", "")

    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Saves the inputs even if they were never validated, then calls KillApp.
        SaveSettings()
        KillApp()

    End Sub

    Private Sub PicLeftAd_Click(sender As Object, e As EventArgs) Handles picLeftAd.Click
        Process.Start(strGLOBAL_LeftAdLink)
    End Sub

    Private Sub PicBottomAd_Click(sender As Object, e As EventArgs) Handles picBottomAd.Click
        Process.Start(strGLOBAL_BottomAdLink)
    End Sub

    Private Sub PicRightAd_Click(sender As Object, e As EventArgs) Handles picRightAd.Click
        Process.Start(strGLOBAL_RightAdLink)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        ' The dialog's fields are set before ShowDialog, which blocks until the dialog closes.
        With New frmAbout
            .strCompanyName = strCompanyName
            .strSoftwareName = Me.Text
            .ShowDialog()
        End With

    End Sub

    ''' <summary>
    ''' Copies a named manifest resource of the running assembly into a file. FileMode.Create
    ''' overwrites any existing file at that path.
    ''' </summary>
    Public Sub ExtractFileFromResource(resourceName As String, strDestinationFilename As String)
        Using resourceStream As Stream = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(resourceName)
            Using fileStream As New FileStream(strDestinationFilename, FileMode.Create, FileAccess.Write)
                resourceStream.CopyTo(fileStream)
            End Using
        End Using
    End Sub

End Class
