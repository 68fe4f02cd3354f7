' Saves this form's lesson-time settings to Lestijden.Dat in the application's startup folder and
' reads them back. SaveLestijden writes a fixed sequence: the 7×8×102 LTGrp grid, six description
' texts, six active flags, six tone texts and twelve R1/R2 flags. LoadLestijden reads that same
' sequence in the same order, so any change to one method must be mirrored in the other. Double
' quotes are swapped for Chr(&H81) on writing and swapped back on reading, because Write encloses
' each string in quotes. Loading also fills the ZoemerRel table from the twelve flags and enables
' each pre-play button only when its tone text is not empty.
Partial Public Class Configuratie
    Inherits System.Windows.Forms.Form

    Private Sub SaveLestijden()
        Dim Str As String = ""
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        Dim f As Integer = FreeFile()
        ' OpenMode.Output creates the file or overwrites it, so each save rewrites the whole file.
        FileOpen(f, Application.StartupPath & "\Lestijden.Dat", OpenMode.Output, OpenAccess.Default, OpenShare.Shared)

        ' With j outermost and i innermost, i changes fastest. That gives 7 × 8 × 102 = 5712 grid
        ' fields, which LoadLestijden must read with the same loop nesting.
        For j = 0 To 6
            For k = 0 To 7
                For i = 0 To 101

                    ' An embedded quote would end the quoted field early when the file is read
                    ' back with Input, so it is stored as Chr(&H81) instead.
                    Str = Replace(LTGrp(j, k, i), Chr(&H22), Chr(&H81))     'Replace " by <u umlaut>
                    ' In Visual Basic, a string compared to Nothing is also equal when it is
                    ' empty. This line only makes sure a Nothing value is written as an empty
                    ' quoted field.
                    If Str = Nothing Then Str = ("")

                    Write(f, Str)
                Next
            Next
        Next

        ' The six descriptions come right after the grid, numbered 1 to 6 in file order.
        Str = Replace(LTDescr1.Text, Chr(&H22), Chr(&H81))     'Replace " by <u umlaut>
        If Str = Nothing Then Str = ("")
        Write(f, Str)
        Str = Replace(LTDescr2.Text, Chr(&H22), Chr(&H81))     'Replace " by <u umlaut>
        If Str = Nothing Then Str = ("")
        Write(f, Str)
        Str = Replace(LTDescr3.Text, Chr(&H22), Chr(&H81))     'Replace " by <u umlaut>
        If Str = Nothing Then Str = ("")
        Write(f, Str)
        Str = Replace(LTDescr4.Text, Chr(&H22), Chr(&H81))     'Replace " by <u umlaut>
        If Str = Nothing Then Str = ("")
        Write(f, Str)
        Str = Replace(LTDescr5.Text, Chr(&H22), Chr(&H81))     'Replace " by <u umlaut>
        If Str = Nothing Then Str = ("")
        Write(f, Str)
        Str = Replace(LTDescr6.Text, Chr(&H22), Chr(&H81))     'Replace " by <u umlaut>
        If Str = Nothing Then Str = ("")
        Write(f, Str)

        ' Write stores Booleans as #TRUE# or #FALSE#, and the loader tests for exactly the text
        ' "#FALSE#".
        Write(f, LTActive1.Checked)
        Write(f, LTActive2.Checked)
        Write(f, LTActive3.Checked)
        Write(f, LTActive4.Checked)
        Write(f, LTActive5.Checked)
        Write(f, LTActive6.Checked)

        Str = Replace(LTToon1.Text, Chr(&H22), Chr(&H81))     'Replace " by <u umlaut>
        If Str = Nothing Then Str = ("")
        Write(f, Str)
        Str = Replace(LTToon2.Text, Chr(&H22), Chr(&H81))     'Replace " by <u umlaut>
        If Str = Nothing Then Str = ("")
        Write(f, Str)
        Str = Replace(LTToon3.Text, Chr(&H22), Chr(&H81))     'Replace " by <u umlaut>
        If Str = Nothing Then Str = ("")
        Write(f, Str)
        Str = Replace(LTToon4.Text, Chr(&H22), Chr(&H81))     'Replace " by <u umlaut>
        If Str = Nothing Then Str = ("")
        Write(f, Str)
        Str = Replace(LTToon5.Text, Chr(&H22), Chr(&H81))     'Replace " by <u umlaut>
        If Str = Nothing Then Str = ("")
        Write(f, Str)
        Str = Replace(LTToon6.Text, Chr(&H22), Chr(&H81))     'Replace " by <u umlaut>
        If Str = Nothing Then Str = ("")
        Write(f, Str)
        ' The flags are written in pairs per slot, R1 before R2, slots 1 to 6. This is the order
        ' the loader expects.
        Write(f, LT1R1.Checked)
        Write(f, LT1R2.Checked)
        Write(f, LT2R1.Checked)
        Write(f, LT2R2.Checked)
        Write(f, LT3R1.Checked)
        Write(f, LT3R2.Checked)
        Write(f, LT4R1.Checked)
        Write(f, LT4R2.Checked)
        Write(f, LT5R1.Checked)
        Write(f, LT5R2.Checked)
        Write(f, LT6R1.Checked)
        Write(f, LT6R2.Checked)

        ' Closing the file flushes the buffered output. Without it, the last fields might not
        ' reach the disk.
        FileClose(f)
    End Sub

    ''' <summary>
    ''' Nothing is read when the file does not exist. In that case LTGrp and the controls keep
    ''' whatever values they already hold.
    ''' </summary>
    Public Sub LoadLestijden()
        Dim Str As String = ""
        Dim f As Integer = FreeFile()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\Lestijden.Dat") = True Then
            'Bestand lestijden aanwezig
            FileOpen(f, Application.StartupPath & "\Lestijden.Dat", OpenMode.Input, OpenAccess.Default, OpenShare.Shared)

            ' A read error, for example a short or damaged file, jumps to Catch. Fields assigned
            ' before the error keep their new values, and the rest keep their old ones.
            Try
                For j = 0 To 6
                    For k = 0 To 7
                        For i = 0 To 101

                            ' Input reads the next comma-separated field and removes the
                            ' surrounding quotes that Write added.
                            Input(f, Str)
                            Str = Replace(Str, Chr(&H81), Chr(&H22))     'Replace <u umlaut> by "
                            ' Only grid entries are trimmed. Descriptions and tone texts are
                            ' stored exactly as read.
                            LTGrp(j, k, i) = Trim(Str)
                        Next
                    Next
                Next

                Input(f, Str)
                Str = Replace(Str, Chr(&H81), Chr(&H22))     'Replace <u umlaut> by "
                LTDescr1.Text = Str
                Input(f, Str)
                Str = Replace(Str, Chr(&H81), Chr(&H22))     'Replace <u umlaut> by "
                LTDescr2.Text = Str
                Input(f, Str)
                Str = Replace(Str, Chr(&H81), Chr(&H22))     'Replace <u umlaut> by "
                LTDescr3.Text = Str
                Input(f, Str)
                Str = Replace(Str, Chr(&H81), Chr(&H22))     'Replace <u umlaut> by "
                LTDescr4.Text = Str
                Input(f, Str)
                Str = Replace(Str, Chr(&H81), Chr(&H22))     'Replace <u umlaut> by "
                LTDescr5.Text = Str
                Input(f, Str)
                Str = Replace(Str, Chr(&H81), Chr(&H22))     'Replace <u umlaut> by "
                LTDescr6.Text = Str

                Input(f, Str)
                ' Only the exact text "#FALSE#" clears the box. Any other field, including an
                ' empty one, leaves it checked.
                If Str = "#FALSE#" Then LTActive1.Checked = False Else LTActive1.Checked = True
                Input(f, Str)
                If Str = "#FALSE#" Then LTActive2.Checked = False Else LTActive2.Checked = True
                Input(f, Str)
                If Str = "#FALSE#" Then LTActive3.Checked = False Else LTActive3.Checked = True
                Input(f, Str)
                If Str = "#FALSE#" Then LTActive4.Checked = False Else LTActive4.Checked = True
                Input(f, Str)
                If Str = "#FALSE#" Then LTActive5.Checked = False Else LTActive5.Checked = True
                Input(f, Str)
                If Str = "#FALSE#" Then LTActive6.Checked = False Else LTActive6.Checked = True

                Input(f, Str)
                Str = Replace(Str, Chr(&H81), Chr(&H22))     'Replace <u umlaut> by "
                LTToon1.Text = Str
                ' The pre-play button depends on the tone text. For example, an empty LTToon1
                ' disables LT1PrePlay, and any text enables it.
                If LTToon1.Text = "" Then LT1PrePlay.Enabled = False Else LT1PrePlay.Enabled = True
                Input(f, Str)
                Str = Replace(Str, Chr(&H81), Chr(&H22))     'Replace <u umlaut> by "
                LTToon2.Text = Str
                If LTToon2.Text = "" Then LT2PrePlay.Enabled = False Else LT2PrePlay.Enabled = True
                Input(f, Str)
                Str = Replace(Str, Chr(&H81), Chr(&H22))     'Replace <u umlaut> by "
                LTToon3.Text = Str
                If LTToon3.Text = "" Then LT3PrePlay.Enabled = False Else LT3PrePlay.Enabled = True
                Input(f, Str)
                Str = Replace(Str, Chr(&H81), Chr(&H22))     'Replace <u umlaut> by "
                LTToon4.Text = Str
                If LTToon4.Text = "" Then LT4PrePlay.Enabled = False Else LT4PrePlay.Enabled = True
                Input(f, Str)
                Str = Replace(Str, Chr(&H81), Chr(&H22))     'Replace <u umlaut> by "
                LTToon5.Text = Str
                If LTToon5.Text = "" Then LT5PrePlay.Enabled = False Else LT5PrePlay.Enabled = True
                Input(f, Str)
                Str = Replace(Str, Chr(&H81), Chr(&H22))     'Replace <u umlaut> by "
                LTToon6.Text = Str
                If LTToon6.Text = "" Then LT6PrePlay.Enabled = False Else LT6PrePlay.Enabled = True

                Input(f, Str)
                If Str = "#FALSE#" Then LT1R1.Checked = False Else LT1R1.Checked = True
                Input(f, Str)
                If Str = "#FALSE#" Then LT1R2.Checked = False Else LT1R2.Checked = True
                Input(f, Str)
                If Str = "#FALSE#" Then LT2R1.Checked = False Else LT2R1.Checked = True
                ' ZoemerRel(2, 1) is set here, in the middle of the reading sequence. It is
                ' indexed by slot number and then by R1 = 1 or R2 = 2.
                ZoemerRel(2, 1) = LT2R1.Checked
                Input(f, Str)
                If Str = "#FALSE#" Then LT2R2.Checked = False Else LT2R2.Checked = True
                Input(f, Str)
                If Str = "#FALSE#" Then LT3R1.Checked = False Else LT3R1.Checked = True
                Input(f, Str)
                If Str = "#FALSE#" Then LT3R2.Checked = False Else LT3R2.Checked = True
                ' This is the second entry set inside the sequence, for slot 3, R2.
                ZoemerRel(3, 2) = LT3R2.Checked
                Input(f, Str)
                If Str = "#FALSE#" Then LT4R1.Checked = False Else LT4R1.Checked = True
                Input(f, Str)
                If Str = "#FALSE#" Then LT4R2.Checked = False Else LT4R2.Checked = True
                Input(f, Str)
                If Str = "#FALSE#" Then LT5R1.Checked = False Else LT5R1.Checked = True
                Input(f, Str)
                If Str = "#FALSE#" Then LT5R2.Checked = False Else LT5R2.Checked = True
                Input(f, Str)
                If Str = "#FALSE#" Then LT6R1.Checked = False Else LT6R1.Checked = True
                Input(f, Str)
                If Str = "#FALSE#" Then LT6R2.Checked = False Else LT6R2.Checked = True

                ' The other ten ZoemerRel entries are copied only after all twelve flags have been
                ' read. If reading fails before this point, those ten entries keep their old
                ' values, even when some checkboxes were already updated.
                ZoemerRel(1, 1) = LT1R1.Checked
                ZoemerRel(1, 2) = LT1R2.Checked
                ZoemerRel(2, 2) = LT2R2.Checked
                ZoemerRel(3, 1) = LT3R1.Checked
                ZoemerRel(4, 1) = LT4R1.Checked
                ZoemerRel(4, 2) = LT4R2.Checked
                ZoemerRel(5, 1) = LT5R1.Checked
                ZoemerRel(5, 2) = LT5R2.Checked
                ZoemerRel(6, 1) = LT6R1.Checked
                ZoemerRel(6, 2) = LT6R2.Checked

                FileClose(f)
            Catch
                ' The file is closed on the error path as well, so the file number is released and
                ' the shared file is not left open.
                FileClose(f)
            End Try
        End If
    End Sub

End Class
