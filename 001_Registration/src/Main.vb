Imports Microsoft.Win32
Imports System.Management

Public Class Main
    Private Const VALID_CHARACTERS As String = "0123456789ABCDEFGHJKLMNPQRSTUVWXYZ"
    ''' <summary>
    ''' The number of ampersands in a format is the key length CreateKey produces: 20 here, 28 for
    ''' NUMMERIC_FORMAT, 25 for ACTIVATION_FORMAT and 8 for NUMMERICCHK_FORMAT. Only the dash layout
    ''' differs between them.
    ''' </summary>
    Private Const DEFAULT_FORMAT As String = "&&&&-&&&&-&&&&-&&&&-&&&&"
    Private Const VALID_NUMMERIC As String = "0123456789"
    Private Const NUMMERIC_FORMAT As String = "&&&&-&&&&-&&&&-&&&&-&&&&-&&&&-&&&&"
    Private Const ACTIVATION_FORMAT As String = "&&&&&-&&&&&-&&&&&-&&&&&-&&&&&"
    Private Const NUMMERICCHK_FORMAT As String = "&&&&-&&&&"

    ''' <summary>
    ''' These initializers run the WMI queries once, when the form object is built, so any WMI
    ''' failure surfaces from the form's constructor. Both values feed only the machine-bound part
    ''' of the result in Button1_Click.
    ''' </summary>
    Dim CPUserial As String = GetCPUId()
    Dim HDserial As String = GetHDSerial()
    Dim Resultaat As String = ""

    ''' <summary>
    ''' Reads VolumeSerialNumber of the logical disk named by the SystemDrive variable (for example
    ''' "C:"). If the property has no value, ToString throws.
    ''' </summary>
    Public Function GetHDSerial() As String
        'Eerst hetserienummer van de systeem harde schijf
        Dim systemdrive As String = Environment.GetEnvironmentVariable("SystemDrive")
        Dim driveletterobject As New Management.ManagementObject("Win32_LogicalDisk.DeviceID=""" & systemdrive & """")

        ' Serialnummer ophalen uit de WMI antwoord
        Dim driveserialproperty As Management.PropertyData = driveletterobject.Properties("VolumeSerialNumber")
        Return driveserialproperty.Value.ToString

    End Function

    ''' <summary>
    ''' Keeps the ProcessorID of the first enumerated processor that yields non-empty text. Returns
    ''' an empty string if WMI lists no processors.
    ''' </summary>
    Public Function GetCPUId() As String
        ' Variable declarations
        Dim cpuId As String = String.Empty

        ' Create an instance of the ManagementClass
        Dim objMC As ManagementClass = _
            New ManagementClass("Win32_Processor")

        ' Get all of the ProcessorIDs in the workstation
        Dim objMOC As ManagementObjectCollection = _
            objMC.GetInstances()

        ' Variable declarations
        Dim objMO As ManagementObject

        ' Declare a new String
        Dim Message As String = String.Empty

        ' Loop thru in case there is more than one processor
        For Each objMO In objMOC

            ' Only need to get the ProcessorId of the first
            ' processor, so check to see if it has already
            ' been set
            If cpuId = String.Empty Then

                ' Assign the cpuId Property it's current value
                ' if it has not yet been set
                cpuId = objMO.Properties("ProcessorID").Value.ToString
            End If
        Next

        ' Return the cpuId
        Return cpuId

    End Function

    ''' <summary>
    ''' Derives a key with one character per ampersand in sFormat from ApplicationKey and UserName.
    ''' Equal inputs always give the same key, which IsGoodKey and Button1_Click rely on.
    ''' ApplicationKey must not be empty, because its length is used as a Mod divisor.
    ''' </summary>
    Function CreateKey(ByVal ApplicationKey As String, ByVal UserName As String, _
    Optional ByVal sFormat As String = DEFAULT_FORMAT, _
    Optional ByVal ValidCharacters As String = VALID_CHARACTERS) As String

        Dim lPos As Integer, lKeyPtr As Integer, lNamePtr As Integer
        Dim K As String, C As String, U As String, KeyData As String
        Dim CurTotal As Integer, sEncoded As String
        Dim curPos As Integer

        'Start with a blank string
        KeyData = ""
        sEncoded = ""

        'Strip any leading space
        U = LCase(Trim(UserName))

        'value cannot be null
        If Len(U) = 0 Then
            ' Err.Raise throws, so an empty or all-blank user name reaches the caller as error
            ' 1001.
            Err.Raise(1001, , "Invalid Username")
            CreateKey = "ERROR"
            Exit Function
        End If

        For lPos = 1 To CountAmpersands(sFormat)

            ' The indexes start one past lPos and wrap. With a 5-character name, lPos 1 takes
            ' character 2 and lPos 5 takes character 1.
            K = Mid(U, (lPos Mod Len(U)) + 1, 1)
            C = Mid(ApplicationKey, (lPos Mod Len(ApplicationKey)) + 1, 1)

            'Create the pointer into our ValidCharacters string
            lKeyPtr = ((Asc(C) * lPos * Len(ApplicationKey) + 1) Mod _
                Len(ValidCharacters)) + 1

            ' Both pointers lie in 1..Len(ValidCharacters), so the XORs only flip low bits of the
            ' character. The name pointer uses the length of the untrimmed UserName, so
            ' surrounding spaces change the key even though U itself is trimmed.
            K = Chr(Asc(K) Xor lKeyPtr)

            'Create our pointer to the name string
            lNamePtr = ((Asc(C) * lPos * Len(UserName) + 1) Mod _
                Len(ValidCharacters)) + 1

            'Change the character
            K = Chr(Asc(K) Xor lNamePtr)

            'Normalize data against the ValidCharacters string
            CurTotal = ((Asc(K) Xor Asc(C)) Mod Len(ValidCharacters)) + 1

            ' CurTotal lies in 1..Len(ValidCharacters), so Mid always yields one character. For
            ' example, an XOR result of 100 gives 100 Mod 34 + 1 = 33, which is "Y" in
            ' VALID_CHARACTERS, or 100 Mod 10 + 1 = 1, which is "0" in VALID_NUMMERIC.
            KeyData = KeyData & Mid(ValidCharacters, CurTotal, 1)
        Next lPos

        ' Dashes are inserted only for these exact constants. Any other format, even one that
        ' contains dashes, returns the bare characters through the Else branch.
        If InStr(1, sFormat, "-") <> 0 And (sFormat = DEFAULT_FORMAT Or sFormat = NUMMERIC_FORMAT Or sFormat = NUMMERICCHK_FORMAT) Then

            For curPos = 1 To CountAmpersands(sFormat) Step 4

                ' Cuts KeyData into groups of four, so DEFAULT_FORMAT gives
                ' "XXXX-XXXX-XXXX-XXXX-XXXX" and NUMMERICCHK_FORMAT gives "dddd-dddd".
                sEncoded = sEncoded + Mid(KeyData, curPos, 4) + "-"

            Next curPos

            ' Drops the dash appended after the last group.
            sEncoded = Microsoft.VisualBasic.Left(sEncoded, Len(sEncoded) - 1)

        ElseIf InStr(1, sFormat, "-") <> 0 And (sFormat = ACTIVATION_FORMAT) Then

            For curPos = 1 To CountAmpersands(sFormat) Step 5

                sEncoded = sEncoded + Mid(KeyData, curPos, 5) + "-"

            Next curPos

            sEncoded = Microsoft.VisualBasic.Left(sEncoded, Len(sEncoded) - 1)
        Else

            sEncoded = KeyData
        End If

        CreateKey = sEncoded

    End Function

    ''' <summary>
    ''' Counts only "&amp;" characters, so dashes and any other literals in the format don't add to
    ''' the key length.
    ''' </summary>
    Private Function CountAmpersands(ByVal Format As String) As Integer

        'used internally to determine the length of the
        'key using the specified format

        Dim lPos As Integer, lAmps As Integer

        lAmps = 0

        For lPos = 1 To Len(Format)

            If Mid(Format, lPos, 1) = "&" Then
                lAmps = lAmps + 1
            End If

        Next lPos

        CountAmpersands = lAmps

    End Function


    ''' <summary>
    ''' Trims and lower-cases only the supplied key, then compares it case-insensitively with a
    ''' freshly created key, so "abcd-..." matches "ABCD-...".
    ''' </summary>
    Public Function IsGoodKey(ByVal ApplicationKey As String, _
    ByVal UserName As String, ByVal Key As String, _
    Optional ByVal sFormat As String = DEFAULT_FORMAT, _
    Optional ByVal ValidCharacters As String = VALID_CHARACTERS) As Boolean

        'First, create the correct key from the info provided
        If LCase(Trim(Key)) = LCase(CreateKey(ApplicationKey, UserName, sFormat, ValidCharacters)) Then
            IsGoodKey = True
        Else
            IsGoodKey = False
        End If

    End Function

    ''' <summary>
    ''' Upper-cases each typed character so that input matches the upper-case characters
    ''' Button1_Click compares against. Pasted text does not pass through KeyPress.
    ''' </summary>
    Private Sub Seg1CDcode_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Seg1CDcode.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' A dash at position 6 means a whole dashed code was pasted. Everything after the dash moves
    ''' to the next box, whose own TextChanged splits it again, so "AAAAA-BBBBB-CCCCC-DDDDD-EEEEE"
    ''' spreads across all five boxes. Without a dash, a fifth character moves focus to the next
    ''' box.
    ''' </summary>
    Private Sub Seg1CDcode_TextChanged(sender As Object, e As System.EventArgs) Handles Seg1CDcode.TextChanged
        If InStr(Seg1CDcode.Text, "-") Then
            If InStr(1, Seg1CDcode.Text, "-") = 6 Then
                Seg2CDcode.Text = Mid(Seg1CDcode.Text, 7)
                Seg1CDcode.Text = Mid(Seg1CDcode.Text, 1, 5)
            End If
        Else
            If Len(Seg1CDcode.Text) = 5 Then Seg2CDcode.Focus()
        End If
        Seg1CDcode.SelectionLength = 0
        Seg2CDcode.SelectionLength = 0
        Seg3CDcode.SelectionLength = 0
        Seg4CDcode.SelectionLength = 0
        Seg5CDcode.SelectionLength = 0
    End Sub

    Private Sub Seg2CDcode_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Seg2CDcode.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Backspace in an empty box steps focus back to the previous segment.
        If Len(Seg2CDcode.Text) = 0 And e.KeyChar = ChrW(Keys.Back) Then
            Seg1CDcode.Focus()
        End If
    End Sub

    Private Sub Seg2CDcode_TextChanged(sender As Object, e As System.EventArgs) Handles Seg2CDcode.TextChanged
        If InStr(Seg2CDcode.Text, "-") Then
            If InStr(1, Seg2CDcode.Text, "-") = 6 Then
                Seg3CDcode.Text = Mid(Seg2CDcode.Text, 7)
                Seg2CDcode.Text = Mid(Seg2CDcode.Text, 1, 5)
            End If
        Else
            If Len(Seg2CDcode.Text) = 5 Then Seg3CDcode.Focus()
        End If
        Seg1CDcode.SelectionLength = 0
        Seg2CDcode.SelectionLength = 0
        Seg3CDcode.SelectionLength = 0
        Seg4CDcode.SelectionLength = 0
        Seg5CDcode.SelectionLength = 0
    End Sub

    Private Sub Seg3CDcode_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Seg3CDcode.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If Len(Seg3CDcode.Text) = 0 And e.KeyChar = ChrW(Keys.Back) Then
            Seg2CDcode.Focus()
        End If
    End Sub

    Private Sub Seg3CDcode_TextChanged(sender As Object, e As System.EventArgs) Handles Seg3CDcode.TextChanged
        If InStr(Seg3CDcode.Text, "-") Then
            If InStr(1, Seg3CDcode.Text, "-") = 6 Then
                Seg4CDcode.Text = Mid(Seg3CDcode.Text, 7)
                Seg3CDcode.Text = Mid(Seg3CDcode.Text, 1, 5)
            End If
        Else
            If Len(Seg3CDcode.Text) = 5 Then Seg4CDcode.Focus()
        End If
        Seg1CDcode.SelectionLength = 0
        Seg2CDcode.SelectionLength = 0
        Seg3CDcode.SelectionLength = 0
        Seg4CDcode.SelectionLength = 0
        Seg5CDcode.SelectionLength = 0
    End Sub

    Private Sub Seg4CDcode_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Seg4CDcode.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If Len(Seg4CDcode.Text) = 0 And e.KeyChar = ChrW(Keys.Back) Then
            Seg3CDcode.Focus()
        End If
    End Sub

    Private Sub Seg4CDcode_TextChanged(sender As Object, e As System.EventArgs) Handles Seg4CDcode.TextChanged
        If InStr(Seg4CDcode.Text, "-") Then
            If InStr(1, Seg4CDcode.Text, "-") = 6 Then
                Seg5CDcode.Text = Mid(Seg4CDcode.Text, 7)
                Seg4CDcode.Text = Mid(Seg4CDcode.Text, 1, 5)
            End If
        Else
            If Len(Seg4CDcode.Text) = 5 Then Seg5CDcode.Focus()
        End If
        Seg1CDcode.SelectionLength = 0
        Seg2CDcode.SelectionLength = 0
        Seg3CDcode.SelectionLength = 0
        Seg4CDcode.SelectionLength = 0
        Seg5CDcode.SelectionLength = 0
    End Sub

    Private Sub Seg5CDcode_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Seg5CDcode.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' The last box has no next box to move to, so a sixth character other than backspace is
        ' discarded here.
        If Seg5CDcode.TextLength = 5 And (e.KeyChar <> ChrW(Keys.Back)) Then
            e.Handled = True
            Exit Sub
        End If
        If Len(Seg5CDcode.Text) = 0 And e.KeyChar = ChrW(Keys.Back) Then
            Seg4CDcode.Focus()
        End If
        Seg1CDcode.SelectionLength = 0
        Seg2CDcode.SelectionLength = 0
        Seg3CDcode.SelectionLength = 0
        Seg4CDcode.SelectionLength = 0
        Seg5CDcode.SelectionLength = 0
    End Sub

    Private Sub Seg5CDcode_TextChanged(sender As Object, e As System.EventArgs) Handles Seg5CDcode.TextChanged
        Seg5CDcode.Focus()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim actCode As String = ""
        Dim actCodeNumeric As String = ""
        Dim actCodePrefix As String = ""
        Dim actCodeSuffix As String = ""
        ' Every segment must hold exactly five characters before anything is computed.
        If Len(Seg1CDcode.Text) <> 5 Then
            Resultaat = "FOUT"
        ElseIf Len(Seg2CDcode.Text) <> 5 Then
            Resultaat = "FOUT"
        ElseIf Len(Seg3CDcode.Text) <> 5 Then
            Resultaat = "FOUT"
        ElseIf Len(Seg4CDcode.Text) <> 5 Then
            Resultaat = "FOUT"
        ElseIf Len(Seg5CDcode.Text) <> 5 Then
            Resultaat = "FOUT"
        Else
            ' The prefix is the diagonal of the code: character 1 of segment 1, character 2 of
            ' segment 2, and so on up to character 5 of segment 5.
            actCodePrefix = Mid(Seg1CDcode.Text, 1, 1)
            actCodePrefix = actCodePrefix + Mid(Seg2CDcode.Text, 2, 1)
            actCodePrefix = actCodePrefix + Mid(Seg3CDcode.Text, 3, 1)
            actCodePrefix = actCodePrefix + Mid(Seg4CDcode.Text, 4, 1)
            actCodePrefix = actCodePrefix + Mid(Seg5CDcode.Text, 5, 1)
            ' The 24-character suffix "XXXX-XXXX-XXXX-XXXX-XXXX" is derived from the prefix and
            ' the first character of the version string, so a code is tied to that version digit.
            ' actCode is the 9-character digit check "dddd-dddd" derived from that suffix.
            actCodeSuffix = CreateKey(actCodePrefix, Microsoft.VisualBasic.Left(My.Application.Info.Version.ToString, 1) + "SHP2402718179", DEFAULT_FORMAT, VALID_CHARACTERS)
            actCode = CreateKey(actCodeSuffix, "SHP2402718179", NUMMERICCHK_FORMAT, VALID_NUMMERIC)
            ' Rebuilds the expected code by inserting prefix character n at position n of segment
            ' n. Segment 1 becomes p1 plus suffix characters 1-4, segment 2 becomes s6 p2 s7 s8
            ' s9, and so on up to s21-s24 p5. The result is 29 characters in five dashed groups of
            ' five.
            actCodeNumeric = Mid(actCodePrefix, 1, 1) + actCodeSuffix
            actCodeNumeric = Microsoft.VisualBasic.Left(actCodeNumeric, 7) + Mid(actCodePrefix, 2, 1) + Mid(actCodeSuffix, 7)
            actCodeNumeric = Microsoft.VisualBasic.Left(actCodeNumeric, 14) + Mid(actCodePrefix, 3, 1) + Mid(actCodeSuffix, 13)
            actCodeNumeric = Microsoft.VisualBasic.Left(actCodeNumeric, 21) + Mid(actCodePrefix, 4, 1) + Mid(actCodeSuffix, 19)
            actCodeNumeric = Microsoft.VisualBasic.Left(actCodeNumeric, 28) + Mid(actCodePrefix, 5, 1) + Mid(actCodeSuffix, 25)

            ' check gedeelte CD code
            If Mid(actCodeNumeric, 1, 5) <> Seg1CDcode.Text Then
                ' Each segment is compared case-sensitively with its rebuilt counterpart. A code
                ' passes only when its 20 non-diagonal characters equal the key derived from its
                ' five diagonal ones.
                Resultaat = "FOUT"
            ElseIf Mid(actCodeNumeric, 7, 5) <> Seg2CDcode.Text Then
                Resultaat = "FOUT"
            ElseIf Mid(actCodeNumeric, 13, 5) <> Seg3CDcode.Text Then
                Resultaat = "FOUT"
            ElseIf Mid(actCodeNumeric, 19, 5) <> Seg4CDcode.Text Then
                Resultaat = "FOUT"
            ElseIf Mid(actCodeNumeric, 25, 5) <> Seg5CDcode.Text Then
                Resultaat = "FOUT"
            Else
                ' The result joins digits 6-9 of actCode, a 28-digit key bound to this machine
                ' through the CPU and system-volume serials, and digits 1-4 of actCode reversed.
                ' For example, an actCode of "1234-5678" yields "5678-…-4321".
                Resultaat = "OK" & vbCrLf & Mid(actCode, 6, 4) + "-" + CreateKey(actCodeSuffix, "SHP2402718179" + Microsoft.VisualBasic.Left(My.Application.Info.Version.ToString, 1) + CPUserial + HDserial, NUMMERIC_FORMAT, VALID_NUMMERIC) + "-" + StrReverse(Mid(actCode, 1, 4))

                ' The values go under HKEY_CLASSES_ROOT\SHP240\Registration, with ACTIVATED set to
                ' 0 and DATE stored as a "dd-MM-yyyy" string. The form is disposed only after all
                ' four writes.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\SHP240\Registration", "CDCODE", actCodeNumeric)
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\SHP240\Registration", "ACTIVATED", 0)
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\SHP240\Registration", "VERSION", My.Application.Info.Version)
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\SHP240\Registration", "DATE", Format(Date.Now, "dd-MM-yyyy"))

                Dispose()
            End If
        End If

        ' Only a FOUT result shows the error box; on success the form has already been disposed.
        If Resultaat = "FOUT" Then
            MsgBox("De ingevoerde CD code is incorrect!" & vbCrLf & "Controleer de ingevoerde code en druk op OK", vbOKOnly, "Foutieve code")
        End If

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dispose()
    End Sub
    Private Sub Main_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Shows the full version string, although only its first character takes part in key
        ' derivation.
        Label2.Text = "SHP240" + "   V" + My.Application.Info.Version.ToString
    End Sub
End Class
