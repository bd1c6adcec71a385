Imports System.Net
Imports System.IO
Imports System.Text
Public Class Form1

    Private sLicenseHash As String
    Private iDriveSerial As Integer
    Private bIsDemoVersion As Boolean = False

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If My.Settings.SettingsUpgraded = False Then
            My.Settings.Upgrade()
            My.Settings.SettingsUpgraded = True
            My.Settings.Save()
        End If

        If My.Computer.Network.IsAvailable = False Then
            MessageBox.Show("No internet connection found", "Invalid Start-Up Conditions", MessageBoxButtons.OK)
            Application.Exit()
            Return
        End If

        LicenseVerify()

        GetMonthly()
        GetWeekly()

        If bIsDemoVersion Then
            MessageBox.Show("This is a DEMO version" & vbNewLine & "As such the most recent entries are Demo-ized" & vbNewLine & "You can browse the past to view accuracy", "Demo Version Notice", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub LicenseVerify()

        'Get license info so we can compare saved info with the hashing routine
        GetLicenseHash()

        Dim SysInfo() As String
        Dim KeyInfo() As String
        Dim iSuccessMatch As Int16 = 0

        'Get Setting Value for License, which is hashed
        KeyInfo = Split(My.Settings.HanSys32, ",")

        'Get system key value for comparison
        SysInfo = Split(sLicenseHash, ",")

        Try

            If String.Equals(KeyInfo(0), SysInfo(0)) Then iSuccessMatch += 1
            If String.Equals(KeyInfo(1), SysInfo(1)) Then iSuccessMatch += 1
            If String.Equals(KeyInfo(2), SysInfo(2)) Then iSuccessMatch += 1
            If String.Equals(KeyInfo(3), SysInfo(3)) Then iSuccessMatch += 1

        Catch ex As Exception

        End Try

        'Check if 3 out of 4 matches to local PC        
        If iSuccessMatch >= 3 Then
            'Check when threshold matches, if month settings matches static License or not
            UpdateLicenseHash()
            bIsDemoVersion = False
        Else
            'Ask for registraion            
            Dim iResult As DialogResult

            iResult = MessageBox.Show("Your license is not valid or" & vbNewLine & _
                                      "has not yet been registered" & vbNewLine & vbNewLine & _
                                      "Would you like to check for a license now?" & vbNewLine & vbNewLine & _
                                      "Selecting 'No' will run program in DEMO mode", "Invalid License Notice", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If iResult = Windows.Forms.DialogResult.Yes Then
                'ok user wants to advance to registration process
                MakeLicense()
            Else
                'User declines, and willing to run in Demo mode
                bIsDemoVersion = True
            End If
        End If

    End Sub

    Private Sub MakeLicense()

        If My.Computer.Network.IsAvailable = False Then
            MessageBox.Show("You must be connected to the internet," & vbNewLine & "to register the license for this product", "Internet Connection Error", MessageBoxButtons.OK)
            Return
        End If

        'jumps to when the email address in the Paypal payment receipt does not match the email address put in the settings file
        Dim _iResult As DialogResult
        Dim _sEmail1, _sEmail2 As String
        Dim sKeyData As String = ""
        Dim _iCheck As Int16

        'Loop until either all data is filled or registration is canceled

        Do_New_Acct:

        _iResult = register.ShowDialog()

        If _iResult <> Windows.Forms.DialogResult.OK Then
            MessageBox.Show("Registration cancelled by user" & vbNewLine & "Application Registration Ending", "Registration Cancel", MessageBoxButtons.OK)
            Application.Exit()
            Return
        End If

        _sEmail1 = register.txtEmail1.Text.Trim.ToLower
        _sEmail2 = register.txtEmail2.Text.Trim.ToLower

        'First make sure email addresses match, as does the re-entry
        If Not String.Equals(_sEmail1, _sEmail2) Then
            MessageBox.Show("Email address do not match" & vbNewLine & "Please recheck entries", "Invalid Email Address", MessageBoxButtons.OK)
            GoTo Do_New_Acct
        End If

        'Now checks for existence of '@' and '.' in proper places
        _iCheck = _sEmail1.IndexOf("@")

        If _iCheck < 0 Then
            MessageBox.Show("Your user name lacks a '@' symbol" & vbNewLine & "Please revise", "Invalid Email Address", MessageBoxButtons.OK)
            GoTo Do_New_Acct
        End If

        _iCheck = _sEmail1.IndexOf(".")

        If _iCheck < 0 Then
            MessageBox.Show("Your user name lacks a '.' symbol" & vbNewLine & "Please revise", "Invalid Email Address", MessageBoxButtons.OK)
            GoTo Do_New_Acct
        End If

        'Ok here we go.. make ftp call again and check if new entry for only that one being presented plus a dummy value exists
        wait.Show()

        wait.ProgressBar1.Value = 20
        wait.lblProgress.Text = "Checking for license..."

        Try

            Dim sURL, sKeyURL As String
            Dim FTPWebRequest1 As FtpWebRequest
            Dim FTPWebResponse1 As FtpWebResponse
            Dim FTPWebStream1 As Stream

            sURL = "ftp://ftp.pelmemex.example/public_html/LicensesIG/"
            sKeyURL = sURL & _sEmail1

            FTPWebRequest1 = DirectCast(WebRequest.Create(sKeyURL), FtpWebRequest)
            FTPWebRequest1.Method = WebRequestMethods.Ftp.DownloadFile
            FTPWebRequest1.Credentials = New NetworkCredential("<ftp-user>", "<ftp-password>")
            FTPWebResponse1 = DirectCast(FTPWebRequest1.GetResponse, FtpWebResponse)
            FTPWebStream1 = FTPWebResponse1.GetResponseStream
            Dim SR As New System.IO.StreamReader(FTPWebStream1, System.Text.Encoding.UTF8)

            sKeyData = SR.ReadLine

            SR.Close()
            FTPWebRequest1 = Nothing
            FTPWebResponse1 = Nothing
            FTPWebStream1.Flush()
            FTPWebStream1.Close()
            FTPWebStream1 = Nothing

        Catch ex As Exception

            MessageBox.Show("No license accounts available at this time..." & vbNewLine & "Please retry later" & vbNewLine & vbNewLine & "Make sure email address entered is same as" & vbNewLine & "the one used with the Paypal purchase", "Registration Account Setup Pending", MessageBoxButtons.OK)
            Application.Exit()

        End Try

        'Check to see if nothing has been returned, which would be indication that there are no keys
        If sKeyData = "" Then

            'Do shut down since there is no reason to proceed
            wait.Close()
            MessageBox.Show("No license accounts available at this time..." & vbNewLine & "Please retry later" & vbNewLine & vbNewLine & "Make sure email address entered is same as" & vbNewLine & "the one used with the Paypal purchase", "Registration Account Setup Pending", MessageBoxButtons.OK)
            Application.Exit()
            Return

        End If

        'Check for dummy value, if it is there means there is at least one license waiting

        If sKeyData = 12345 Then

            'Yes set of available license
            GetLicenseHash()
            My.Settings.HanSys32 = sLicenseHash
            My.Settings.Save()


            'Ok simply delete that one '12345' from the server, so next time another will be put in its place
            Try

                Dim sURL, sKeyDestURL, sKeyRenURL As String
                Dim FTPWebRequest2 As FtpWebRequest
                Dim FTPWebResponse2 As FtpWebResponse

                sURL = "ftp://ftp.pelmemex.example/public_html/LicensesIG/"
                sKeyDestURL = sURL & _sEmail1
                sKeyRenURL = _sEmail1 & "USED"

                FTPWebRequest2 = DirectCast(WebRequest.Create(sKeyDestURL), FtpWebRequest)
                FTPWebRequest2.Credentials = New NetworkCredential("<ftp-user>", "<ftp-password>")
                FTPWebRequest2.KeepAlive = False
                FTPWebRequest2.UseBinary = True
                FTPWebRequest2.Method = WebRequestMethods.Ftp.Rename
                FTPWebRequest2.RenameTo = sKeyRenURL

                FTPWebResponse2 = DirectCast(FTPWebRequest2.GetResponse, FtpWebResponse)
                FTPWebRequest2 = Nothing
                FTPWebResponse2 = Nothing

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

            'Done, License registration is completed
            wait.Close()
            MessageBox.Show("Registration Successful!", "Registration Complete", MessageBoxButtons.OK)

        End If

    End Sub

    Public Sub GetDriveSerialNumber()

        ' Get the serial number of drive C.
        Dim fso As Object
        Dim drv As Object

        Try

            ' Get a FileSystemObject.
            fso = CreateObject("Scripting.FileSystemObject")

            ' Get the Drive object.
            drv = fso.getdrive("C")

            ' Store the serial number.
            iDriveSerial = Math.Abs(drv.serialnumber)

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Release the object variables.
            fso = Nothing
            drv = Nothing
        End Try

    End Sub

    Private Sub UpdateLicenseHash()

        Dim iMonth As Integer = DateTime.Today.Month

        Try
            'Check month cycle, so that key can be regenerated monthly after license verification at startup
            If iMonth <> My.Settings.MonthCheck Then
                'Put hash back into settings file so as not easy to view once looking at exe
                GetLicenseHash()
                My.Settings.HanSys32 = sLicenseHash
                My.Settings.MonthCheck = iMonth
                My.Settings.Save()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub GetLicenseHash()

        Dim sDriveSerial As String
        Dim sCompName As String
        Dim sRegProdId As String
        Dim sInstallDate As String
        Dim winInfo As DirectoryInfo

        Try

            GetDriveSerialNumber()

            sDriveSerial = GetHash(iDriveSerial.ToString)
            sCompName = GetHash(My.Computer.Name.ToString)
            sRegProdId = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion", "ProductID", "")
            sRegProdId = GetHash(sRegProdId)

            winInfo = New DirectoryInfo(My.Computer.FileSystem.SpecialDirectories.ProgramFiles)
            sInstallDate = GetHash(winInfo.CreationTime.ToString)


            sLicenseHash = sDriveSerial & "," & sCompName & "," & sRegProdId & "," & sInstallDate


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Function GetHash(ByVal plainText As String) As String

        Try

            Dim ClearBytes As Byte()
            Dim HashedBytes As Byte()
            Dim Md5Provider As System.Security.Cryptography.MD5CryptoServiceProvider
            Dim sScrambledText As String

            ClearBytes = System.Text.Encoding.UTF8.GetBytes(plainText)

            Md5Provider = New System.Security.Cryptography.MD5CryptoServiceProvider()

            HashedBytes = Md5Provider.ComputeHash(ClearBytes)

            sScrambledText = Replace(System.BitConverter.ToString(HashedBytes), "-", "")

            Return sScrambledText

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try

    End Function

    Private Sub GetMonthly()

        'Place the ftp download call in a variable
        Dim requestdir As FtpWebRequest = CType(FtpWebRequest.Create("ftp://ftp.pelmemex.example/public_html/Trading/guider_month.txt"), FtpWebRequest)
        requestdir.Credentials = New NetworkCredential("<ftp-user>", "<ftp-password>")
        requestdir.Method = WebRequestMethods.Ftp.DownloadFile

        Dim responsedir As StreamReader = Nothing
        Dim sContents As String

        Try

            'Place the download result in a stream reader
            responsedir = New StreamReader(requestdir.GetResponse().GetResponseStream())

            'Place the result in the temp file
            sContents = responsedir.ReadToEnd()
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.SpecialDirectories.Temp & "\TradeTempMonth.txt", sContents, False)

        Catch ex As Exception
            MsgBox(ex.Message)
            If responsedir IsNot Nothing Then responsedir.Close()
            Return
        End Try

        'Just to be safe after loading information close the stream reader
        responsedir.Close()

        'Dispose variable as well
        responsedir = Nothing
        requestdir = Nothing

        DisplayMonthly()

    End Sub

    Private Sub GetWeekly()

        'Place the ftp download call in a variable
        Dim requestdir As FtpWebRequest = CType(FtpWebRequest.Create("ftp://ftp.pelmemex.example/public_html/Trading/guider_week.txt"), FtpWebRequest)
        requestdir.Credentials = New NetworkCredential("<ftp-user>", "<ftp-password>")
        requestdir.Method = WebRequestMethods.Ftp.DownloadFile

        Dim responsedir As StreamReader = Nothing
        Dim sContents As String

        Try

            'Place the download result in a stream reader
            responsedir = New StreamReader(requestdir.GetResponse().GetResponseStream())

            'Place the result in the temp file
            sContents = responsedir.ReadToEnd()
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.SpecialDirectories.Temp & "\TradeTempWeek.txt", sContents, False)

        Catch ex As Exception
            MsgBox(ex.Message)
            If responsedir IsNot Nothing Then responsedir.Close()
            Return
        End Try

        'Just to be safe after loading information close the stream reader
        responsedir.Close()

        'Dispose variable as well
        responsedir = Nothing
        requestdir = Nothing

        DisplayWeekly()

    End Sub

    Private Sub DisplayMonthly()

        Dim iStumpCount As Integer
        Dim ContentsReader As System.IO.StreamReader
        Dim iDow, iSp, iNasdaq As Integer
        Dim sLine As String = ""
        Dim sDirection As String
        Dim sStrength As String = ""
        Dim sArray() As String

        sDirection = ""
        iDow = 0
        iSp = 0
        iNasdaq = 0

        'Displays all monthly data in temp file created onto the ListView
        ContentsReader = System.IO.File.OpenText(My.Computer.FileSystem.SpecialDirectories.Temp & "\TradeTempMonth.txt")

        Do
            sLine = ContentsReader.ReadLine

            If sLine = "" Then
                Exit Do
            Else
                sArray = sLine.Split(",")

                If sArray(2) <> "NaN" Then

                    If CDbl(sArray(1)) > CDbl(sArray(2)) Then
                        sDirection = "LONG"
                    Else
                        sDirection = "SHORT"
                    End If

                    'Display trade formation
                    sStrength = Math.Abs(Math.Round(CDbl(sArray(1)) - CDbl(sArray(2)), 1, MidpointRounding.AwayFromZero)).ToString.Trim

                    'Display bow, sp500, nasdaq records
                    iDow = CInt(sArray(3))
                    iSp = CInt(sArray(4))
                    iNasdaq = CInt(sArray(5))

                    'Display trade information on to ListView
                    ListViewMakeRowLongterm(sArray(0), sDirection, sStrength, iDow, iSp, iNasdaq)

                End If
            End If

        Loop Until sLine Is Nothing

        ContentsReader.Close()

        txtPositionMonth.Text = sDirection
        txtStrengthMonth.Text = sStrength

        If bIsDemoVersion Then

            iStumpCount = 0
            ListViewLongTerm.Items.RemoveAt(0)
            ListViewLongTerm.Items.RemoveAt(0)

            For iStumpCount = 0 To 1
                Dim lvItem As ListViewItem = ListViewLongTerm.Items.Insert(0, "DEMO")
                lvItem.SubItems.Add("DEMO")
                lvItem.SubItems.Add("DEMO")
                lvItem.SubItems.Add("DEMO")
                lvItem.SubItems.Add("DEMO")
                lvItem.SubItems.Add("DEMO")
            Next

            txtPositionMonth.Text = "DEMO"
            txtStrengthMonth.Text = "DEMO"
            'Demoize current reading

        End If

    End Sub

    Private Sub DisplayWeekly()

        Dim iStumpCount As Integer
        Dim ContentsReader As System.IO.StreamReader
        Dim iDow, iSp, iNasdaq As Integer
        Dim sLine As String = ""
        Dim sDirection As String
        Dim sStrength As String = ""
        Dim sArray() As String

        sDirection = ""
        iDow = 0
        iSp = 0
        iNasdaq = 0

        'Displays all weekly data in temp file created onto the ListView
        ContentsReader = System.IO.File.OpenText(My.Computer.FileSystem.SpecialDirectories.Temp & "\TradeTempWeek.txt")

        Do
            sLine = ContentsReader.ReadLine

            If sLine = "" Then
                Exit Do
            Else
                sArray = sLine.Split(",")
                If sArray(2) <> "NaN" Then

                    If CDbl(sArray(1)) > CDbl(sArray(2)) Then
                        sDirection = "LONG"
                    Else
                        sDirection = "SHORT"
                    End If

                    'Display trade formation
                    sStrength = Math.Abs(Math.Round(CDbl(sArray(1)) - CDbl(sArray(2)), 1, MidpointRounding.AwayFromZero)).ToString.Trim

                    'Display bow, sp500, nasdaq records
                    iDow = CInt(sArray(3))
                    iSp = CInt(sArray(4))
                    iNasdaq = CInt(sArray(5))

                    'Display trade information on to ListView
                    ListViewMakeRowShortterm(sArray(0), sDirection, sStrength, iDow, iSp, iNasdaq)

                End If
            End If

        Loop Until sLine Is Nothing

        ContentsReader.Close()

        txtPositionWeek.Text = sDirection
        txtStrengthWeek.Text = sStrength

        If bIsDemoVersion Then

            iStumpCount = 0
            ListViewShortTerm.Items.RemoveAt(0)
            ListViewShortTerm.Items.RemoveAt(0)
            ListViewShortTerm.Items.RemoveAt(0)

            For iStumpCount = 0 To 2
                Dim lvItem As ListViewItem = ListViewShortTerm.Items.Insert(0, "DEMO")
                lvItem.SubItems.Add("DEMO")
                lvItem.SubItems.Add("DEMO")
                lvItem.SubItems.Add("DEMO")
                lvItem.SubItems.Add("DEMO")
                lvItem.SubItems.Add("DEMO")
            Next

            txtPositionWeek.Text = "DEMO"
            txtStrengthWeek.Text = "DEMO"
            'Demoize current reading

        End If

    End Sub

    Private Sub ListViewMakeRowLongterm(ByVal TradeDate As String, ByVal Direction As String, ByVal Strength As String, ByVal Dow As Integer, ByVal SP As Integer, ByVal NQ As Integer)

        'Places data in proper colums into listview
        Dim lvItem As ListViewItem = Me.ListViewLongTerm.Items.Insert(0, TradeDate)
        lvItem.SubItems.Add(Direction)
        lvItem.SubItems.Add(Strength)
        lvItem.SubItems.Add(Dow)
        lvItem.SubItems.Add(SP)
        lvItem.SubItems.Add(NQ)

    End Sub

    Private Sub ListViewMakeRowShortterm(ByVal TradeDate As String, ByVal Direction As String, ByVal Strength As String, ByVal Dow As Integer, ByVal SP As Integer, ByVal NQ As Integer)

        'Places data in proper colums into listview
        Dim lvItem As ListViewItem = Me.ListViewShortTerm.Items.Insert(0, TradeDate)
        lvItem.SubItems.Add(Direction)
        lvItem.SubItems.Add(Strength)
        lvItem.SubItems.Add(Dow)
        lvItem.SubItems.Add(SP)
        lvItem.SubItems.Add(NQ)

    End Sub
 
    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        about.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub OnlineHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineHelpToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.mivania.example/help/investguide.html")
    End Sub
End Class
