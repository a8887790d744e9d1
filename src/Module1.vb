''' <summary>
''' Gathers machine identifiers, derives registration codes, and checks trial and registration
''' state, all through shared registry values and the nag and registration forms. The Windows
''' registry ties the steps together: makeregEntry saves the code typed into frmRegCode, and
''' IsRegistered later compares it with GenCode applied to the computer ID shown on frmNag.
''' getInstallDate stores the first-run time on its first call and, on later calls, enables or
''' disables a frmNag button by elapsed days. Drive, processor and baseboard identifiers come from
''' FileSystemObject and WMI.
''' </summary>
Module Module1
    Public Function GetHddID() As String
        Dim fso, d, td, tdn
        Dim strSN As String
        Dim strDrv As String = "D:\"

        ' Reads the volume serial number of drive D: through a late-bound FileSystemObject Drive
        ' object; GetHddID2 does the same for C:.
        fso = CreateObject("Scripting.FileSystemObject")
        td = fso.getDrive(fso.GetDriveName(fso.GetAbsolutePathName(strDrv)))
        strSN = td.serialnumber

        fso = Nothing
        td = Nothing

        Return strSN
    End Function
    Public Function GetHddID2() As String
        Dim fso, d, td, tdn
        Dim strSN As String
        Dim strDrv As String = "C:\"

        fso = CreateObject("Scripting.FileSystemObject")
        td = fso.getDrive(fso.GetDriveName(fso.GetAbsolutePathName(strDrv)))
        strSN = td.serialnumber

        fso = Nothing
        td = Nothing

        Return strSN
    End Function

    Function CpuId() As String
        Dim objWMIService As Object
        Dim objItems As Object
        Dim objItem As Object
        Dim strCpu As String
        Dim strComputer = "."
        objWMIService = GetObject("winmgmts:" & "{impersonationLevel=impersonate}!\\" _
                                            & strComputer & "\root\cimv2")
        ' Each processor is appended with a leading ", ", so the loop yields a comma-separated
        ' list of processor IDs.
        objItems = objWMIService.ExecQuery("Select * from Win32_Processor")

        For Each objItem In objItems
            strCpu = strCpu & ", " & objItem.ProcessorId
        Next

        ' Drops the first two characters, the leading separator; with no processors the result
        ' stays empty.
        If Len(strCpu) > 0 Then strCpu = Mid(strCpu, 3)

        Return strCpu
    End Function
    Function ReplaceMe() As String
        Dim strINCODE As String = "-1234567890"
        Dim strRMCODE As String = "19284756305"
        Dim strCHGOUT As String

        strINCODE = "-ABCDEFGHIJKLMNOPQRSTUVWXYZ.abcdefghijklmnopqrstuvwxyz/"
        strRMCODE = "7654321987654321987654321987654321987654321987654340941"

        '   look through the text of frmNag.TextBox1 for each char in strINCODE
        '   if the char is there, replace it with the corresponding char from strRMCODE
        '   show the new result in frmNag.TextBox2

        Dim j As Integer                         '   index to original code
        Dim i As Integer
        Dim k As Integer
        Dim strUserInput As String


        ' Letters are substituted in place in this copy, so the form's TextBox1 is left unchanged.
        strUserInput = frmNag.TextBox1.Text

        '   for each letter in the original code
        '   replace it with corresponding letter
        '   if no letter available dont replace it
        For j = 1 To Len(strUserInput)
            strCHGOUT = Mid$(strUserInput, j, 1)
            ' InStr gives the position of the character in strINCODE, and the letter at the same
            ' position in strRMCODE replaces it; a character not found gives 0 and is kept.
            i = InStr(strINCODE, Mid$(strUserInput, j, 1))
            If i > 0 Then Mid$(strUserInput, j, 1) = Mid$(strRMCODE, i, 1)
        Next j

        frmNag.TextBox2.Text = strUserInput
    End Function
    
    Function GenCode(ByVal strUN As String) As String
        Dim i As Integer                         '   index to username
        Dim icnt1 As Long
        Dim icnt2 As Long
        Dim icnt3 As Long
        Dim i1 As Int64
        Dim i2 As Int64
        Dim i3 As Int64
        Dim ch As Char

        ' Three weighted sums of character codes are taken: the name as typed, lowercased and
        ' uppercased, weighted by 89, 61 and 43. For "ab": (97+98)*89 = 17355, 195*61 = 11895,
        ' 131*43 = 5633.
        For i = 1 To Len(strUN)
            icnt1 = icnt1 + (Asc(Mid$(strUN, i, 1)) * 89)
        Next
        strUN = LCase(strUN)
        For i = 1 To Len(strUN)
            icnt2 = icnt2 + (Asc(Mid$(strUN, i, 1)) * 61)
        Next
        strUN = UCase(strUN)
        For i = 1 To Len(strUN)
            icnt3 = icnt3 + (Asc(Mid$(strUN, i, 1)) * 43)
        Next

        Dim strBuffer1 As String
        Dim strBuffer2 As String
        Dim strBuffer3 As String

        ' Hex gives uppercase digits, so "ab" gives 43CB, 2E77 and 1601, joined as 43CB-2E77-1601.
        strBuffer1 = Hex(icnt1)        '   convert result to hex string
        strBuffer2 = Hex(icnt2)        '   convert result to hex string
        strBuffer3 = Hex(icnt3)        '   convert result to hex string

        ' Only the leftmost four hex digits of a longer value are kept, so each group is at most
        ' four characters.
        If Len(strBuffer1) > 4 Then strBuffer1 = Left(strBuffer1, 4)
        If Len(strBuffer2) > 4 Then strBuffer2 = Left(strBuffer2, 4)
        If Len(strBuffer3) > 4 Then strBuffer3 = Left(strBuffer3, 4)

        GenCode = strBuffer1 & "-" & strBuffer2 & "-" & strBuffer3
    End Function
    Function getComputerID() As String
        '   returns the computer ID shown on the nag form
        getComputerID = frmNag.TextBox7.Text
    End Function
    Function makeregEntry() As String
        My.Computer.Registry.CurrentUser.CreateSubKey("MyTestKey")

        ' Saves the code from frmRegCode under the same key and value name that IsRegistered
        ' reads; the subkey made just above is a separate key.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RaaviUni40\Registration",
                                      "RegCode", frmRegCode.TextBox2.Text)
    End Function
    Function IsRegistered() As Boolean
        Dim strFromReg As String
        'if a registration entry exists then check it with the userid on this computer
        'if the two agree then change the status

        strFromReg = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RaaviUni40\Registration", "RegCode", "")

        If strFromReg = "" Then
            Return False
        End If

        ' Uppercasing the stored code lets a lowercase entry still match the uppercase hex that
        ' GenCode produces.
        strFromReg = UCase(strFromReg)
        If GenCode(CStr(getComputerID())) <> strFromReg Then
            Return False
        End If

        Return True
    End Function
    Function SystemSerialNumber() As String
        Dim objItems As Object

        Dim objItem As Object

        Dim strCpu As String

        ' Baseboard serial numbers are joined and trimmed the same way as in CpuId.
        objItems = GetObject("WinMgmts:").InstancesOf("Win32_BaseBoard")

        For Each objItem In objItems

            strCpu = strCpu & ", " & objItem.serialnumber

        Next

        If Len(strCpu) > 0 Then strCpu = Mid(strCpu, 3)

        SystemSerialNumber = strCpu
    End Function
    Function getInstallDate() As String
        Dim dtNow As DateTime
        Dim strDT As String
        Dim tspan As TimeSpan
        Dim dtOldNow As Date
        dtOldNow = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\MyProg", "FirstRun", Nothing)

        ' A missing FirstRun value converts to the default Date, which equals midnight of the
        ' minimal date, so this branch runs only on first use.
        If dtOldNow = #12:00:00 AM# Then
            dtOldNow = Now                '   set it the first time
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\MyProg", "FirstRun", (dtOldNow))
        Else
            tspan = Now - (dtOldNow)
            ' More than five whole days since first run disables Button3, fewer than five enables
            ' it; at exactly five days its state is left as it was.
            If tspan.Days > 5 Then
                frmNag.Button3.Enabled = False
            Else
                tspan = Now - dtOldNow
                If tspan.Days < 5 Then
                    frmNag.Button3.Enabled = True
                End If
            End If
        End If
    End Function
    Function setLastUse() As Object
        Dim strdt As String
        ' Reads Nowdt from the local-machine hive, with an empty string when the value is absent.
        strdt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\usedt", "Nowdt", "")

    End Function
End Module
