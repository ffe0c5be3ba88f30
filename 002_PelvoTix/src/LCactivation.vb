Imports System
Imports Microsoft.Win32

''' <summary>
''' Holds the license and registration state for one product install and keeps it encrypted through
''' LCcrypt, with EncryptionKey as the key, under the HKLM subkey RegKey. CheckProductRegistration
''' seeds a trial. ActivateProduct turns a per-order file fetched over FTP into a FULL license.
''' GetActivationDetails reloads the stored values into the properties.
''' </summary>
Public Class LCactivation

    ''' <summary>
    ''' One FTP client serves the whole instance. ActivateProduct lists and downloads order files
    ''' through it, and UpdateWebsiteActivationDetails and SendRegistrationDetails upload and delete
    ''' through it.
    ''' </summary>
    Dim ftp As New PelvoTix.LCftpClient("ftp.licensing.example", "activation@licensing.example", "FTP_PASSWORD_PLACEHOLDER")
    Public Event ProgressChanged(ByVal sender As LCactivation, ByVal e As System.EventArgs)

    Private m_Progress As Integer
    Public Property Progress() As Integer
        Get
            Return m_Progress
        End Get
        Set(ByVal value As Integer)
            ' Every set raises ProgressChanged, and that includes the += increments, so each step
            ' of ActivateProduct and its helpers notifies listeners exactly once.
            m_Progress = value
            RaiseEvent ProgressChanged(Me, New EventArgs)
        End Set
    End Property
    Private m_strRegName As String
    Public Property RegName() As String
        Get
            Return m_strRegName
        End Get
        Set(ByVal Value As String)
            m_strRegName = Value
        End Set
    End Property
    Private m_strRegCompany As String
    Public Property RegCompany() As String
        Get
            Return m_strRegCompany
        End Get
        Set(ByVal Value As String)
            m_strRegCompany = Value
        End Set
    End Property
    Private m_strRegVoucher As String
    Public Property RegVoucher() As String
        Get
            Return m_strRegVoucher
        End Get
        Set(ByVal Value As String)
            m_strRegVoucher = Value
        End Set
    End Property
    Private m_strRegEmail As String
    Public Property RegEmail() As String
        Get
            Return m_strRegEmail
        End Get
        Set(ByVal Value As String)
            m_strRegEmail = Value
        End Set
    End Property
    Private m_strRegReferrer As String
    Public Property RegReferrer() As String
        Get
            Return m_strRegReferrer
        End Get
        Set(ByVal Value As String)
            m_strRegReferrer = Value
        End Set
    End Property
    Private m_orderno As String
    Public Property OrderNo() As String
        Get
            Return m_orderno
        End Get
        Set(ByVal value As String)
            m_orderno = value
        End Set
    End Property
    Private m_errorCode As String
    Public Property ErrorCode() As String
        Get
            Return m_errorCode
        End Get
        Set(ByVal value As String)
            ' Codes build up rather than replace each other. Assigning "" clears the text, and any
            ' other value appends " - " and the code. Starting from "", setting "9" and then "10"
            ' leaves " - 9 - 10", which is why ActivateProduct searches the text with Contains.
            If value = "" Then
                m_errorCode = ""
            Else
                m_errorCode = m_errorCode & " - " + value
            End If
        End Set
    End Property
    Private m_RegKey As String
    Public Property RegKey() As String
        Get
            Return m_RegKey
        End Get
        Set(ByVal Value As String)
            m_RegKey = Value
        End Set
    End Property
    Private m_DaysForTrial As Integer
    Public Property DaysForTrial() As Integer
        Get
            Return m_DaysForTrial
        End Get
        Set(ByVal Value As Integer)
            m_DaysForTrial = Value
        End Set
    End Property
    Private m_NumUsers As Integer = 0
    Public Property NumUsers() As Integer
        Get
            Return m_NumUsers
        End Get
        Set(ByVal Value As Integer)
            m_NumUsers = Value
        End Set
    End Property
    Private m_LicenseVersion As String
    Public Property LicenseVersion() As String
        Get
            Return m_LicenseVersion
        End Get
        Set(ByVal Value As String)
            m_LicenseVersion = Value
        End Set
    End Property
    Private m_ExpiryDate As Date
    Public Property ExpiryDate() As Date
        Get
            Return m_ExpiryDate
        End Get
        Set(ByVal Value As Date)
            m_ExpiryDate = Value
        End Set
    End Property
    Private m_LicenseValid As Boolean
    Public Property LicenseValid() As Boolean
        Get
            Return m_LicenseValid
        End Get
        Set(ByVal Value As Boolean)
            m_LicenseValid = Value
        End Set
    End Property
    Private m_PCname As String
    Public Property PCname() As String
        Get
            Return m_PCname
        End Get
        Set(ByVal Value As String)
            m_PCname = Value
        End Set
    End Property
    Private m_EncryptionKey As Integer
    Public Property EncryptionKey() As Integer
        Get
            Return m_EncryptionKey
        End Get
        Set(ByVal Value As Integer)
            m_EncryptionKey = Value
        End Set
    End Property

    Private m_OK As Boolean
    Public Property OK() As Boolean
        Get
            Return m_OK
        End Get
        Set(ByVal Value As Boolean)
            m_OK = Value
        End Set
    End Property

    Public Sub New(ByVal encyptyKey As Integer, ByVal registrykey As String)
        EncryptionKey = encyptyKey
        NumUsers = 0
        LicenseValid = False
        RegKey = registrykey
        ' This gives the appending ErrorCode setter a starting value. RegKey and EncryptionKey
        ' stay fixed for the instance and are used by every registry read and write.
        ErrorCode = ""
    End Sub
    ''' <summary>
    ''' Returns True only when the order file was found and parsed, its license was stored in the
    ''' registry, and its generation is above zero. ErrorCode records which step stopped it.
    ''' </summary>
    Public Function ActivateProduct(ByVal orderNo As String, ByVal webSite As String, ByVal folderName As String, ByVal userName As String, ByVal passWord As String) As Boolean
        Dim res As String
        Dim success As Boolean
        Dim Expiry As String
        Dim UserCnt As String
        Dim genStr As String

        Progress = 2
        Dim fileListing As New List(Of String)
        Try
            ' The FTP root is listed, and any failure here yields code 1.
            fileListing = ftp.ListDirectory("")
        Catch ex As Exception
            ErrorCode = "1"
            Return False
        End Try

        Progress += 1
        Dim srcgen As String = ""
        Dim srcRemote As String = ""
        Dim localfile As String = My.Computer.FileSystem.GetTempFileName
        ' The first listed name that starts with orderNo and a dash is taken. With orderNo "A12",
        ' the file "A12-003.txt" matches and other orders' files are ignored.
        For Each s As String In fileListing
            If s.StartsWith(orderNo & "-") Then
                srcRemote = s
                Exit For
            End If
        Next
        Progress += 1
        If srcRemote = "" Then
            ErrorCode = "2"
            Return False
        Else
            ' The three characters before the last four are the generation. For "A12-003.txt",
            ' whose length is 11, this is Substring(4, 3), which gives "003".
            genStr = srcRemote.Substring(srcRemote.Length - 7, 3)
            If Not IsNumeric(genStr) Then
                ErrorCode = "3"
                Return False
            End If
            ' Generation 0 does not stop the run. The license is still written and the file still
            ' updated, but code 999 makes the method return False at the end.
            If CInt(genStr) = 0 Then
                ErrorCode = "999"
            End If
        End If

        Try
            ftp.Download(srcRemote, localfile, True)
        Catch ex As Exception
            ErrorCode = "4"
            Return False
        End Try

        Progress += 1
        Dim src As String = My.Computer.FileSystem.ReadAllText(localfile)
        Dim seperators() As Char = ",".ToCharArray

        ' The downloaded text is split on commas. At least two fields are required, otherwise the
        ' result is code 5.
        Dim licDetails() As String = src.Split(seperators)
        Dim i As Integer = UBound(licDetails)
        If UBound(licDetails) < 1 Then
            '"Invalid Contents of Diskfile"
            ErrorCode = "5"
            Return False
        End If

        ' Going by the checks below, field 0 must be numeric and field 1 must be a date.
        ' UpdateLicenseDetails receives them in this order and uses the first as the user count
        ' and the second as the expiry.
        Expiry = licDetails(0)
        UserCnt = licDetails(1)
        If Not IsNumeric(Expiry) Then
            '"Invalid Numref in Diskfile"
            ErrorCode = "6"
            Return False
        End If
        If Not IsDate(UserCnt) Then
            '"Invalid date/time in Diskfile"
            ErrorCode = "7"
            Return False
        End If
        '"Licence Details read successfully from Diskfile"
        success = UpdateLicenseDetails(Expiry, UserCnt, orderNo)
        If Not success Then
            '"Unsuccessful updating details to Registry"
            ErrorCode = "12"
            Return False
        End If
        ' This runs after the registry update so that the appended record can carry the
        ' registration fields that GetActivationDetails loaded there. Its failures only add codes
        ' 9 to 11 and do not change the result.
        UpdateWebsiteActivationDetails(orderNo, localfile, srcRemote, genStr)
        res = ErrorCode
        ' Because this check comes after the upload, a generation-0 order still has its file
        ' rewritten before False is returned.
        If res.Contains("999") Then
            Return False
        End If
        Progress += 1
        Return True

    End Function
    ''' <summary>
    ''' Appends an activation record to the downloaded file and re-uploads it under the next lower
    ''' generation, so each activation uses up one generation of the order.
    ''' </summary>
    Private Sub UpdateWebsiteActivationDetails(ByVal orderno As String, ByVal srcFile As String, ByVal srcremote As String, ByVal srcgen As String)
        Dim activationstring As String
        Dim pcusername As String
        Dim nowdatetime As DateTime = Now
        Dim activation_datetime As String
        Dim user_name As String
        Dim user_domain As String
        Dim computerName As String
        Dim remoteFile As String
        Dim iGen As Integer

        activation_datetime = nowdatetime.ToString
        user_name = System.Windows.Forms.SystemInformation.UserName.ToString()
        user_domain = System.Windows.Forms.SystemInformation.UserDomainName.ToString()
        computerName = System.Windows.Forms.SystemInformation.ComputerName.ToString()
        pcusername = user_domain & "\" & computerName

        ' The leading comma and CRLF end the existing content's line and start a new record. The
        ' record holds the timestamp, domain\computer and Windows user, then name, company, email,
        ' referrer and voucher from the properties.
        activationstring = "," & vbCrLf & activation_datetime & "," & pcusername & "," & user_name & "," _
        & RegName & "," & RegCompany & "," & RegEmail & "," & RegReferrer & "," & RegVoucher
        Progress += 1
        Try
            My.Computer.FileSystem.WriteAllText(srcFile, activationstring, True)
        Catch ex As Exception
            ErrorCode = "9"
        End Try
        Progress += 1
        iGen = CInt(srcgen)
        ' The generation goes down by one but never below 0. "003" produces "A12-002.txt", while
        ' "000" stays "A12-000.txt".
        If iGen > 0 Then iGen = iGen - 1
        remoteFile = orderno & "-" & Format(iGen, "000") & ".txt"

        Try
            ' When the new name equals the old one, the old file is deleted before the upload.
            ' When the names differ, the new file goes up first.
            If srcremote = remoteFile Then ftp.FtpDelete(srcremote)
            ftp.Upload(srcFile, remoteFile)
            Progress += 1
        Catch ex As Exception
            ErrorCode = "10"
            ' An upload failure returns before the delete below, so the original order file stays
            ' on the server.
            Return
        End Try

        Try
            ' When the names differ, the old generation is removed only after the new one is
            ' uploaded. A failed delete (code 11) leaves both files in place.
            If srcremote <> remoteFile Then ftp.FtpDelete(srcremote)
            Progress += 1
        Catch ex As Exception
            ErrorCode = "11"
        End Try

    End Sub

    ''' <summary>
    ''' The first argument is used as the user count and the second as the expiry date. Both are
    ''' converted without their own checks, because ActivateProduct validated them first.
    ''' </summary>
    Private Function UpdateLicenseDetails(ByVal userCnt As String, ByVal expLicDate As String, ByVal orderno As String) As Boolean
        Dim success As Boolean = False
        Dim iNow As DateTime
        Dim user_domain As String
        Dim computerName As String
        Dim lusers, pcusername As String
        Dim expiryStr As String
        Dim keyHandle As RegistryKey

        Progress += 1
        ' Loads the stored registration fields and PCname before they are overwritten. The second
        ' call at the end refreshes NumUsers, ExpiryDate, OK and LicenseVersion from the values
        ' just written.
        GetActivationDetails()
        Progress += 1

        NumUsers = CInt(userCnt)
        ExpiryDate = CDate(expLicDate)

        pcusername = PCname
        lusers = ""
        expiryStr = ""
        If IsNumeric(userCnt) Then lusers = userCnt.ToString Else lusers = "0"
        If IsDate(expLicDate) Then
            ' The expiry is stored as dd-MMM-yy text, which GetActivationDetails parses back with
            ' IsDate and CDate.
            expiryStr = Format(CDate(expLicDate), "dd-MMM-yy")
        Else
            iNow = Now.AddDays(-1)
            expiryStr = Format(iNow, "dd-MMM-yy")
        End If

        user_domain = System.Windows.Forms.SystemInformation.UserDomainName.ToString()
        computerName = System.Windows.Forms.SystemInformation.ComputerName.ToString()
        ' The license is bound to the current domain\computer. GetActivationDetails rejects it
        ' wherever the stored dpcn differs.
        pcusername = user_domain & "\" & computerName
        Progress += 1

        Try
            keyHandle = Registry.LocalMachine.OpenSubKey(RegKey, True)
            If Not keyHandle Is Nothing Then
                keyHandle.SetValue("dexp", LCcrypt.Encrypt(expiryStr, EncryptionKey))
                keyHandle.SetValue("dtyp", LCcrypt.Encrypt("FULL", EncryptionKey))
                keyHandle.SetValue("dono", LCcrypt.Encrypt(orderno, EncryptionKey))
                keyHandle.SetValue("dpcn", LCcrypt.Encrypt(pcusername, EncryptionKey))
                keyHandle.SetValue("dusr", LCcrypt.Encrypt(lusers, EncryptionKey))
                keyHandle.Close()
            Else
                ' If the subkey does not exist yet, it is created here. "sent" is also set to an
                ' encrypted VOID, so SendRegistrationDetails finds a non-empty marker and skips
                ' sending.
                CheckForOrMakeRegKey()
                keyHandle = Registry.LocalMachine.OpenSubKey(RegKey, True)
                keyHandle.SetValue("dexp", LCcrypt.Encrypt(expiryStr, EncryptionKey))
                keyHandle.SetValue("dtyp", LCcrypt.Encrypt("FULL", EncryptionKey))
                keyHandle.SetValue("dono", LCcrypt.Encrypt(orderno, EncryptionKey))
                keyHandle.SetValue("dpcn", LCcrypt.Encrypt(pcusername, EncryptionKey))
                keyHandle.SetValue("dusr", LCcrypt.Encrypt(lusers, EncryptionKey))
                keyHandle.SetValue("sent", LCcrypt.Encrypt("VOID", EncryptionKey))
                keyHandle.Close()
            End If
            ' This line is reached only when every SetValue succeeded. Any registry exception is
            ' swallowed and leaves success False, which ActivateProduct reports as code 12.
            success = True
            Progress += 1
        Catch ex As Exception
        End Try
        Progress += 1
        GetActivationDetails()
        Progress += 1
        Return success
    End Function
    ''' <summary>
    ''' Returns the days from now to ExpiryDate plus one. For example, an expiry three whole days
    ''' ahead gives 4.
    ''' </summary>
    Public Function ExpiryDays() As Integer
        Dim iday As Integer = CInt(DateDiff(DateInterval.Day, Now, ExpiryDate) + 1)
        Return iday
    End Function
    ''' <summary>
    ''' Reloads the properties from the registry. OK is set only when the key exists, dpcn matches
    ''' this machine's domain\computer, and the user count is a non-zero number. Expiry plays no
    ''' part in OK; ExpiryDays reports it.
    ''' </summary>
    Public Sub GetActivationDetails()
        Dim keyHandle As RegistryKey
        Dim strUsers As String = ""
        Dim strExpiry As String = ""
        Dim strCono As String = ""
        Dim strType As String = ""
        Dim strName As String = ""
        Dim strCompany As String = ""
        Dim strEmail As String = ""
        Dim strVoucher As String = ""
        Dim strWebSite As String = ""
        Dim strOrderNo As String = ""

        ' A missing or unreadable value makes Decrypt throw, and the exception is swallowed.
        ' Reading stops at that point, so that value and every value listed after it stay "".
        Try
            keyHandle = Registry.LocalMachine.OpenSubKey(RegKey)
            If Not keyHandle Is Nothing Then
                strExpiry = LCcrypt.Decrypt(keyHandle.GetValue("dexp"), EncryptionKey)
                strType = LCcrypt.Decrypt(keyHandle.GetValue("dtyp"), EncryptionKey)
                strCono = LCcrypt.Decrypt(keyHandle.GetValue("dpcn"), EncryptionKey)
                strUsers = LCcrypt.Decrypt(keyHandle.GetValue("dusr"), EncryptionKey)
                strName = LCcrypt.Decrypt(keyHandle.GetValue("dnam"), EncryptionKey)
                strCompany = LCcrypt.Decrypt(keyHandle.GetValue("dcom"), EncryptionKey)
                strEmail = LCcrypt.Decrypt(keyHandle.GetValue("dema"), EncryptionKey)
                strWebSite = LCcrypt.Decrypt(keyHandle.GetValue("dref"), EncryptionKey)
                strVoucher = LCcrypt.Decrypt(keyHandle.GetValue("dvou"), EncryptionKey)
                strOrderNo = LCcrypt.Decrypt(keyHandle.GetValue("dono"), EncryptionKey)
                keyHandle.Close()
            Else
                ' When there is no subkey at all, every property other than OK and LicenseVersion
                ' is left as it was.
                OK = False
                LicenseVersion = "INVALID"
                Exit Sub
            End If
        Catch ex As Exception
        End Try
        ' The registration fields are copied before the machine check, so they are filled even
        ' when OK ends up False.
        RegName = strName
        RegCompany = strCompany
        RegEmail = strEmail
        RegReferrer = strWebSite
        RegVoucher = strVoucher

        Dim user_domain As String
        Dim computerName As String
        Dim pcusername As String

        user_domain = System.Windows.Forms.SystemInformation.UserDomainName.ToString()
        computerName = System.Windows.Forms.SystemInformation.ComputerName.ToString()
        pcusername = user_domain & "\" & computerName

        ' These defaults are set before each check. An early exit therefore leaves LicenseVersion
        ' "INVALID", NumUsers 0, and a fixed past expiry unless the stored one parsed.
        OK = False
        LicenseVersion = "INVALID"
        NumUsers = 0
        ExpiryDate = CDate("01-JUN-1972")

        If IsDate(strExpiry) Then ExpiryDate = CDate(strExpiry)

        ' PCname is updated only on a match, so after a mismatch it keeps whatever the instance
        ' last held.
        If strCono = pcusername Then
            PCname = strCono
        Else
            OK = False
            Exit Sub
        End If
        If IsNumeric(strUsers) Then
            NumUsers = CInt(strUsers)
        Else
            OK = False
            Exit Sub
        End If

        OrderNo = strOrderNo
        LicenseVersion = strType
        Dim iday As Integer = CInt(DateDiff(DateInterval.Day, Now, ExpiryDate))
        ' A trial written by CreateKeyAndSetValue stores 100 users and passes this check. A stored
        ' count of zero fails it.
        If NumUsers = 0 Then
            OK = False
            Exit Sub
        End If
        OK = True

    End Sub
    ''' <summary>
    ''' Returns True when dexp, dtyp and dpcn together decrypt to non-empty text. On a fresh subkey,
    ''' GetValue returns Nothing and Decrypt throws, so registered stays False and a new trial of
    ''' numdaysfortrial days is written.
    ''' </summary>
    Public Function CheckProductRegistration(ByVal numdaysfortrial As Integer) As Boolean
        Dim registered As Boolean = False
        Dim test As String
        Dim keyHandle As RegistryKey
        Dim sExpiry, sType, sCono As String
        DaysForTrial = numdaysfortrial
        ' This makes the subkey exist first, because CreateKeyAndSetValue writes only into a key
        ' it can open.
        CheckForOrMakeRegKey()

        Try
            keyHandle = Registry.LocalMachine.OpenSubKey(RegKey)
            If Not keyHandle Is Nothing Then
                sExpiry = LCcrypt.Decrypt(keyHandle.GetValue("dexp"), EncryptionKey)
                sType = LCcrypt.Decrypt(keyHandle.GetValue("dtyp"), EncryptionKey)
                sCono = LCcrypt.Decrypt(keyHandle.GetValue("dpcn"), EncryptionKey)
                test = sExpiry & sType & sCono
                If test <> "" Then
                    registered = True
                Else
                    registered = False
                End If
            Else
                registered = False
            End If
            keyHandle.Close()
        Catch ex As Exception
        End Try
        If registered = False Then CreateKeyAndSetValue()
        Return registered
    End Function
    ''' <summary>
    ''' The key is opened for writing and created only when absent, so existing values are kept.
    ''' Errors are swallowed, and later opens of RegKey then return Nothing.
    ''' </summary>
    Private Sub CheckForOrMakeRegKey()
        'Attempt to create a registry subkey in our application if there is not one.
        Dim keyHandle As RegistryKey

        Try
            keyHandle = Registry.LocalMachine.OpenSubKey(RegKey, True)

            If keyHandle Is Nothing Then
                keyHandle = Registry.LocalMachine.CreateSubKey(RegKey)
            End If
            keyHandle.Close()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Seeds a trial with expiry DaysForTrial days from now (30 gives today plus 30) in dd-MMM-yy
    ''' form. It also stores type and order TRIAL, 100 users and the install time in dins. The
    ''' registration fields and the "sent" marker are stored as plain empty strings, not passed
    ''' through LCcrypt.
    ''' </summary>
    Private Sub CreateKeyAndSetValue()
        Dim iNow As DateTime = Now.AddDays(DaysForTrial)
        Dim Exp As String = Format(iNow, "dd-MMM-yy")
        Dim keyHandle As RegistryKey
        Dim user_name As String
        Dim user_domain As String
        Dim machineName As String
        user_name = System.Windows.Forms.SystemInformation.UserName.ToString()
        user_domain = System.Windows.Forms.SystemInformation.UserDomainName.ToString()
        machineName = System.Windows.Forms.SystemInformation.ComputerName.ToString()
        ' PCname is set on the instance so SendRegistrationDetails can include it later in the
        ' same session.
        PCname = user_domain & "\" & machineName
        Try
            keyHandle = Registry.LocalMachine.OpenSubKey(RegKey, True)
            If Not keyHandle Is Nothing Then
                keyHandle.SetValue("dexp", LCcrypt.Encrypt(Exp, EncryptionKey))
                keyHandle.SetValue("dins", LCcrypt.Encrypt(Now.ToString, EncryptionKey))
                keyHandle.SetValue("dtyp", LCcrypt.Encrypt("TRIAL", EncryptionKey))
                keyHandle.SetValue("dpcn", LCcrypt.Encrypt(PCname, EncryptionKey))
                keyHandle.SetValue("dusr", LCcrypt.Encrypt("100", EncryptionKey))
                keyHandle.SetValue("dono", LCcrypt.Encrypt("TRIAL", EncryptionKey))
                keyHandle.SetValue("dreg", "")
                keyHandle.SetValue("dnam", "")
                keyHandle.SetValue("dcom", "")
                keyHandle.SetValue("dema", "")
                keyHandle.SetValue("dref", "")
                keyHandle.SetValue("dvou", "")
                keyHandle.SetValue("sent", "")
                keyHandle.Close()
            End If
        Catch ex As Exception
        End Try
        ' NumUsers becomes 100 even when the registry write failed.
        NumUsers = 100
    End Sub
    ''' <summary>
    ''' Stores the details encrypted, plus the registration time in dreg, then tries to send them.
    ''' Nothing is written or sent when the subkey is missing.
    ''' </summary>
    Public Sub SetRegistrationValues(ByVal name As String, ByVal company As String, ByVal email As String, ByVal voucher As String, ByVal referer As String)
        Dim iNow As DateTime = Now.AddDays(DaysForTrial)
        Dim Exp As String = Format(iNow, "dd-MMM-yy")
        Dim keyHandle As RegistryKey
        Dim user_name As String
        Dim user_domain As String
        Dim machineName As String
        Dim pcusername As String
        user_name = System.Windows.Forms.SystemInformation.UserName.ToString()
        user_domain = System.Windows.Forms.SystemInformation.UserDomainName.ToString()
        machineName = System.Windows.Forms.SystemInformation.ComputerName.ToString()
        pcusername = user_domain & "\" & machineName
        Try
            keyHandle = Registry.LocalMachine.OpenSubKey(RegKey, True)
            If Not keyHandle Is Nothing Then
                keyHandle.SetValue("dnam", LCcrypt.Encrypt(name, EncryptionKey))
                keyHandle.SetValue("dcom", LCcrypt.Encrypt(company, EncryptionKey))
                keyHandle.SetValue("dema", LCcrypt.Encrypt(email, EncryptionKey))
                keyHandle.SetValue("dref", LCcrypt.Encrypt(referer, EncryptionKey))
                keyHandle.SetValue("dvou", LCcrypt.Encrypt(voucher, EncryptionKey))
                keyHandle.SetValue("dreg", LCcrypt.Encrypt(Now.ToString, EncryptionKey))
                keyHandle.Close()
                SendRegistrationDetails()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Uploads the registration details at most once per install. The "sent" marker gates this, and
    ''' it becomes an encrypted "OK" only after a successful upload, so a failed upload is tried
    ''' again on the next call.
    ''' </summary>
    Public Sub SendRegistrationDetails()
        Dim keyHandle As RegistryKey
        Dim test As String = ""
        Try
            keyHandle = Registry.LocalMachine.OpenSubKey(RegKey)
            If Not keyHandle Is Nothing Then
                test = LCcrypt.Decrypt(keyHandle.GetValue("sent"), EncryptionKey)
            End If
            keyHandle.Close()
        Catch ex As Exception
        End Try
        ' Any non-empty marker stops here. That is "OK" after an earlier upload, or "VOID" written
        ' when activation had to create the key.
        If test <> "" Then Exit Sub

        Try
            Dim iNow As DateTime = Now
            Dim lfile As String = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\regfile"
            ' The remote name carries the current time as REG_ddMMyy_HHmmss.txt. The local regfile
            ' is overwritten on every call.
            Dim rfile As String = "REG_" & Format(iNow, "ddMMyy_HHmmss") & ".txt"
            keyHandle = Registry.LocalMachine.OpenSubKey(RegKey)
            If Not keyHandle Is Nothing Then
                Dim fileString As String
                Dim sName, sCompany, sEmail, sRefer, sVoucher, sReg, sIns As String
                sName = LCcrypt.Decrypt(keyHandle.GetValue("dnam"), EncryptionKey)
                sCompany = LCcrypt.Decrypt(keyHandle.GetValue("dcom"), EncryptionKey)
                sEmail = LCcrypt.Decrypt(keyHandle.GetValue("dema"), EncryptionKey)
                sRefer = LCcrypt.Decrypt(keyHandle.GetValue("dref"), EncryptionKey)
                sVoucher = LCcrypt.Decrypt(keyHandle.GetValue("dvou"), EncryptionKey)
                sReg = LCcrypt.Decrypt(keyHandle.GetValue("dreg"), EncryptionKey)
                sIns = LCcrypt.Decrypt(keyHandle.GetValue("dins"), EncryptionKey)
                ' Builds one comma-separated line. It holds install time, registration time,
                ' PCname as last set on this instance and the Windows user. Then come name,
                ' company, email, voucher and referrer, followed by a trailing comma.
                fileString = sIns & "," & sReg & "," & PCname & "," & System.Windows.Forms.SystemInformation.UserName & "," & sName & "," & sCompany & "," & sEmail & "," & sVoucher & "," & sRefer & "," & vbCrLf
                My.Computer.FileSystem.WriteAllText(lfile, fileString, False)
                keyHandle.Close()

                If ftp.Upload(lfile, rfile) = True Then
                    Dim reg As RegistryKey = Registry.LocalMachine.OpenSubKey(RegKey, True)
                    reg.SetValue("sent", PelvoTix.LCcrypt.Encrypt("OK", EncryptionKey))
                    reg.Close()
                    Return
                End If
            Else
                keyHandle.Close()
            End If
        Catch ex As Exception
        End Try

    End Sub

End Class
