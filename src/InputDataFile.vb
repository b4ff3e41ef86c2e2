' Dialog form where the user picks a whitespace-separated text data file and an output file, and
' which checks the data when OK is clicked. The header line names the columns, and up to three of
' them are used. Each column is classed as dichotomous (only 0 and 1) or continuous. Only when
' exactly one column is continuous and no other check fails are the shared values (NDataLines,
' ContinuousTestCol, NDichotomousTests, DichotomousVarname, ContinuousVarname) filled in and
' DialogResult set to OK. On load, the File menus are filled from the LastInputs and LastOutputs
' lists, and clicking an entry copies its path into the matching text box.
Imports System.IO

Public Class InputDataFile

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays -1 until a check reads the whole file with no field-count or value error; it is set
    ''' even if a later column check then fails.
    ''' </summary>
    Public NDataLines As Int32 = -1  'Number of data lines in input file

    Private Sub Browse2Input_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse2Input.Click
        OpenFileDialog1.Filter = "Executable files (*.txt)|*.txt|All files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            lblInput.Visible = True
            DataFile.Text = OpenFileDialog1.FileName
        End If

        ' Resets the current directory to CWD whether or not a file was chosen.
        ChDir(CWD)
    End Sub

    Private Sub Browse2Output_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse2Output.Click
        SaveFileDialog1.Filter = "WinBUGS output file (*.odc)|*.odc"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            lblOutput.Visible = True
            Outfile.Text = ForcedHtmlExtension(SaveFileDialog1.FileName, "odc")
        End If

        ChDir(CWD)
    End Sub

    ''' <summary>
    ''' Value errors keep only the first message, because of the Not errorFound guards. A
    ''' field-count error (er = 1) is recorded on every bad line, so the line reported is the last
    ''' such line, and its message replaces any earlier value message.
    ''' </summary>
    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        Dim tmp As String

        'read first line of file to determine number of fields
        Dim dataCoded(2) As Int32, s(2) As String
        Dim nFields, nLines As Int32


        Dim x As Double, fld As Int32
        Const CodedMissing As Int32 = -1
        Const CodedDichotomous As Int32 = 1
        Const CodedContinuous As Int32 = 2
        Dim errorFound As Boolean = False
        Dim r As Int32, dichotomousNames(1) As String, fieldNames(2) As String
        Dim errorLine As Int32
        Dim er As Int32
        Dim errMsg As String = String.Empty
        Dim cont_varname As String = String.Empty

        If Not File.Exists(DataFile.Text) Then
            errMsg = "Please select an input data file (top File menu)."
        Else
            FileOpen(1, DataFile.Text, OpenMode.Input)
            ' The first line is the header that supplies the field names used in every message.
            Input(1, tmp)                          'goto first line
            ' Runs of whitespace count as one separator.
            fieldNames = tmp.Trim.Split(New Char() {}, StringSplitOptions.RemoveEmptyEntries)

            'Code data from column to line
            nFields = 0 : nLines = 0
            ' Caps the used columns at three to match dataCoded and fieldNames; a header "D1 D2 C
            ' X" gives 3, and "A B" gives 2.
            nFields = Math.Min(3, UBound(fieldNames) + 1)

            For fld = 0 To nFields - 1
                dataCoded(fld) = CodedMissing
            Next fld

            ' nLines counts data lines and becomes NDataLines.
            Do While Not EOF(1)                                          'Read 1 study per line
                ' An empty separator array splits on whitespace.
                s = LineInput(1).Trim.Split(New Char() {}, StringSplitOptions.RemoveEmptyEntries)
                ' Blank lines are skipped.
                If s.Length = 0 Then Continue Do
                nLines += 1

                ' With nFields = 3, the line "0 1" gives UBound 1, not 2, so it is flagged.
                If UBound(s) <> nFields - 1 Then                             'must go through all fields
                    errorFound = True : errorLine = nLines : er = 1
                Else
                    For fld = 0 To nFields - 1
                        ' "NA" is matched case-insensitively, so "na" also counts as missing; "."
                        ' is missing too, and missing values never change a column's coding.
                        If StrComp(s(fld), "NA", CompareMethod.Text) <> 0 And StrComp(s(fld), ".", CompareMethod.Text) <> 0 Then
                            If ForbiddenDecimalCharacter(s(fld), "") Then     'refuse comma or dot as decimal separator
                                If Not errorFound Then
                                    errorFound = True : errorLine = nLines : er = 2
                                    If ItalianStyle Then errMsg = "period" Else errMsg = "comma"
                                    errMsg = fieldNames(fld) & " contains a " & errMsg & ", which is not allowed, to avoid ambiguity." & vbNewLine & _
                                         "Line " & errorLine & ": " & s(fld)
                                End If
                            ElseIf Not IsNumeric(s(fld)) Then
                                If Not errorFound Then
                                    errorFound = True : errorLine = nLines : er = 2
                                    errMsg = fieldNames(fld) & " contains a value that is neither numeric nor NA." & vbNewLine & _
                                         "Line " & errorLine & ": " & s(fld)
                                End If
                            Else                                  'goes in here to allow a final answer even after we know and error line
                                ' Coding continues after an error has been found, so the column
                                ' classes are still built from every valid value.
                                x = CDbl(s(fld))
                                ' Any value other than exactly 0 or 1 makes the column continuous
                                ' for good. Values 0, 1, 0.7 give CodedContinuous.
                                If x <> 0 And x <> 1 Then              'value must be 0 or 1 (or NA or .)
                                    dataCoded(fld) = CodedContinuous     'continuous
                                ElseIf dataCoded(fld) = CodedMissing Then  'keep flags on CodedContinuous or CodedDichotomous signals
                                    dataCoded(fld) = CodedDichotomous     'dichotomous test
                                End If
                            End If
                        End If
                    Next fld
                End If
            Loop
            FileClose(1)
            If errorFound Then
                If er = 1 Then
                    errMsg = "Line #" & errorLine & " does not have " & nFields & " fields."
                End If
            Else
                ' Past this point the file had no format errors; the checks below work only on the
                ' column codes.
                NDataLines = nLines
                'check the fields to see that they are Dicho tests or continuous Test
                For fld = 0 To nFields - 1
                    ' A column with only missing values stays CodedMissing and is an error.
                    If dataCoded(fld) = CodedMissing Then
                        errMsg = "Test " & fieldNames(fld) & " takes no value other than NA."
                    ElseIf dataCoded(fld) = CodedContinuous Then
                        ' When a second continuous column is found, the message is set, but
                        ' cont_varname and ContinuousTestCol still move to the later column.
                        If cont_varname.Length > 0 Then errMsg = "Input data file contains more than one continuous variable (" & cont_varname.ToUpper & " and " & fieldNames(fld).ToUpper & "), which this program was not written for."  '2 non-null continuous variables
                        cont_varname = fieldNames(fld)
                        ContinuousTestCol = fld
                    ElseIf dataCoded(fld) = CodedDichotomous And r < 2 Then
                        dichotomousNames(r) = fieldNames(fld)
                        r += 1
                    End If
                Next fld
                'Catch missing continuous test
                If cont_varname.Length = 0 Then
                    ' This assignment replaces any message set above, such as an all-NA column,
                    ' whenever no continuous column was found.
                    errMsg = "Input data file does not seem to include a continuous test. Use BayesDiagnosticTest instead for this analysis (see link, top right corner)."
                ElseIf errMsg.Length = 0 Then     'no problem yet: save number of diagnostics
                    NDichotomousTests = r
                    For fld = 0 To NDichotomousTests - 1
                        DichotomousVarname(fld) = dichotomousNames(fld).ToUpper
                    Next fld
                    ContinuousVarname = cont_varname.ToUpper

                    'Has an output file been selected?
                    If Outfile.Text.Length = 0 Then
                        errMsg = "Select output location (see top File menu)."
                    Else
                        'everything is fine: send back the output files
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    End If
                End If
            End If
        End If
        ' Exactly one message is shown; without DialogResult = OK the form stays open for another
        ' try.
        If errMsg.Length > 0 Then MsgBox(errMsg)
    End Sub

    Private Sub LJ_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LJ.LinkClicked
        System.Diagnostics.Process.Start(Pkg.Webpage)
    End Sub
    Private Sub InputDataFile_Load(sender As Object, e As EventArgs) Handles Me.Load
        If File.Exists(LastInputs) Then
            FileOpen(1, LastInputs, OpenMode.Input)
            Dim iFile As String

            ' Every line of LastInputs is taken as one file path.
            Do While Not EOF(1) 'goes through the entire length of the text file
                iFile = LineInput(1)
                ' Remembered input files that no longer exist are left out of the menu.
                If File.Exists(iFile) Then
                    Dim itm As MenuItem = New System.Windows.Forms.MenuItem
                    itm.Text = iFile

                    mnuInput.MenuItems.Add(itm)
                    ' One shared handler serves every entry; it finds the path from the clicked
                    ' item's Text.
                    AddHandler itm.Click, AddressOf inputfile_click
                End If
            Loop

            FileClose(1)
        End If

        If File.Exists(LastOutputs) Then
            FileOpen(1, LastOutputs, OpenMode.Input)
            Dim oFile As String
            Do While Not EOF(1) 'goes through the entire length of the text file
                ' Output entries are added without checking whether the file exists.
                oFile = LineInput(1)
                Dim itm As MenuItem = New System.Windows.Forms.MenuItem
                itm.Text = oFile

                Me.mnuOutput.MenuItems.Add(itm)
                AddHandler itm.Click, AddressOf outputfile_click
            Loop
            FileClose(1)
        End If
    End Sub


    Private Sub inputfile_click(sender As Object, e As EventArgs)
        ' The sender is the MenuItem built in InputDataFile_Load, so its Text is the full path.
        Dim itm As MenuItem = CType(sender, MenuItem)
        DataFile.Text = itm.Text
        lblInput.Visible = True
    End Sub

    Private Sub outputfile_click(sender As Object, e As EventArgs)
        Dim itm As MenuItem = CType(sender, MenuItem)
        Outfile.Text = itm.Text
        lblOutput.Visible = True
    End Sub

    Private Sub MenuItem2_Click(sender As Object, e As EventArgs) Handles MenuItem2.Click
        System.Diagnostics.Process.Start(InstructionsManual)
    End Sub

    Private Sub ViewTempDir_Click(sender As Object, e As EventArgs) Handles ViewTempDir.Click
        ' An empty TmpDir means the temporary directory has not been set, and a different message
        ' is shown.
        If TmpDir.Length > 0 Then
            MsgBox("Temporary files for " & Pkg.Name & " are saved to directory" & vbCrLf & TmpDir, , Pkg.Name & " temporary files")
        Else
            MsgBox("Directory location for temporary files storage is not set yet.", , Pkg.Name & " temporary files")
        End If
    End Sub
End Class
