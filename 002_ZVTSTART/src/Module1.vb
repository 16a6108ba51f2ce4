Option Compare Text

Imports System.IO
Imports Microsoft.Win32

Module Module1

    ''' <summary>
    ''' Splits a command line on single spaces, then rejoins the members that lie between an opening
    ''' quote and the next member holding a quote, so a quoted value with spaces stays one element.
    ''' With KeepQuotes False the quotes are dropped. Example: a "b c" d splits to a, "b, c", d; the
    ''' second member opens a group and the third closes it, giving a, b c, d (or a, "b c", d when
    ''' quotes are kept). Text without any quote is returned exactly as Split gives it, including
    ''' the empty members that double spaces produce.
    ''' </summary>
    Public Function SplitQuotesSpaces1(ByVal Str As String, Optional ByVal KeepQuotes As Boolean = True) As String()
        'From Basic Comand Line: InputStr: Cmd$

        Dim I As Integer
        ' J is the write index: joined members are packed in place at the front of StrArr, which
        ' works because J never runs ahead of I.
        Dim J As Integer = 0
        ' True while a member has opened a quote and the member closing it has not been reached;
        ' every member seen meanwhile is appended to StrArr(J).
        Dim InQuotes As Boolean
        Dim StrArr() As String = Split(Str, " ")

        If InStr(Str, """") <> 0 Then ' avoid unnecessary proc
            For I = 0 To UBound(StrArr)
                ' InStr gives a position and Not InQuotes a Boolean; the And is bitwise, so with
                ' no open group (True is -1) the position passes through unchanged, and the test
                ' is nonzero only when the member holds a quote.
                If InStr(StrArr(I), """") And Not InQuotes Then
                    StrArr(J) = StrArr(I)
                    ' A count of 1 removes just the opening quote, so a following quote in the
                    ' same member can still be found by the test below.
                    If Not KeepQuotes Then StrArr(J) = Replace(StrArr(J), """", "", 1, 1)
                    'only look at is there second quote after first quote
                    '(in same member) if found then we are done
                    If InStr(InStr(StrArr(I), """") + 1, StrArr(I), """") Then
                        ' Replace without a count strips every remaining quote, so a member "abc"
                        ' ends as abc and is complete on its own.
                        If Not KeepQuotes Then StrArr(J) = Replace(StrArr(J), """", "")
                        J = J + 1
                    Else
                        InQuotes = True 'we must look for second quote in following members
                    End If
                ElseIf InStr(StrArr(I), """") And InQuotes Then 'found second quote in later member
                    If Not KeepQuotes Then
                        ' The closing member is joined with a single space, restoring the
                        ' separator Split removed; all of its quotes are dropped, not only the
                        ' closing one.
                        StrArr(J) = StrArr(J) & " " & Replace(StrArr(I), """", "")
                    Else
                        StrArr(J) = StrArr(J) & " " & StrArr(I)
                    End If
                    J = J + 1
                    InQuotes = False
                Else
                    If InQuotes Then
                        ' Members inside an open group are appended with one space each, even
                        ' empty ones, so "a  b" keeps both spaces in the joined value.
                        StrArr(J) = StrArr(J) & " " & StrArr(I)
                    Else
                        ' Outside a group the member moves down to slot J unchanged; empty members
                        ' from repeated spaces are kept here too.
                        StrArr(J) = StrArr(I)
                        J = J + 1 ' this line moved into else
                        'clause- doesn't change result but
                        'avoids huge idle loops if there are
                        'many many members.
                    End If
                End If
            Next
            If InQuotes Then J = J + 1 ' a quote left open still ends the last member
            ' Every member either advances J or leaves a group open that the step above counts, so
            ' J is at least 1 and trimming to J members drops only the slots emptied by joining.
            ReDim Preserve StrArr(J - 1)
        End If
        'equavalent to String.Split
        SplitQuotesSpaces1 = StrArr
    End Function

    ' Mono keeps an open key's values in memory and writes them back on Close, so a value that
    ' the payment program sets is read through a freshly opened key.
    Private Function ZVTValue(ByVal name As String) As Object
        ' The key is opened read-only and released by Using after every read. If the key does not
        ' exist, OpenSubKey returns Nothing and the read throws; a missing value comes back as
        ' Nothing.
        Using kserver As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\" & "TALNORIX" & "\ZVT")
            Return kserver.GetValue(name)
        End Using
    End Function

    ''' <summary>
    ''' Copies Key=Value arguments into the registry key, launches the program named by
    ''' START_UPDATE, waits until it clears Aktiv or exits, and returns the Ergebnis it left as the
    ''' process exit code. Any exception instead yields exit code 999 and a log entry.
    ''' </summary>
    Sub Main()

        Try
            ' Opened writable; every argument value below is written through this one handle. If
            ' the key is missing, OpenSubKey returns Nothing, the first access throws and the
            ' Catch block sets exit code 999.
            Dim kserver As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\" & "TALNORIX" & "\ZVT", True)

            Dim CommandLine = Command()
            ' String.Replace is case-sensitive regardless of Option Compare Text and removes the
            ' prefix wherever it occurs. The rest is split with quotes removed, so Freitext="a b"
            ' arrives as the single member Freitext=a b.
            Dim ArgsG() = SplitQuotesSpaces1(CommandLine.Replace("easyzvt:", ""), False)
            For Each strW In ArgsG
                ' CommandLine is reused for the current member, since the full text is no longer
                ' needed after splitting.
                CommandLine = strW
                ' Each member is tested against the prefixes in turn and the first match wins. No
                ' prefix is the leading part of another, so the order never changes which value is
                ' set. Option Compare Text makes these = comparisons case-insensitive, so
                ' kassenr=5 matches too. The length test demands at least one character after =,
                ' so an empty value leaves the stored one untouched, and unknown members are
                ' ignored. Example: KasseNr=12 stores the string 12 taken by Mid from position 9.
                If Len(CommandLine) > 8 And Left(CommandLine, 8) = "KasseNr=" Then
                    kserver.SetValue("KasseNr", Mid(CommandLine, 9), RegistryValueKind.String)
                ElseIf Len(CommandLine) > 14 And Left(CommandLine, 14) = "Protokollpfad=" Then
                    kserver.SetValue("Protokollpfad", Mid(CommandLine, 15), RegistryValueKind.String)
                ElseIf Len(CommandLine) > 12 And Left(CommandLine, 12) = "Ausgabepfad=" Then
                    kserver.SetValue("Ausgabepfad", Mid(CommandLine, 13), RegistryValueKind.String)
                ElseIf Len(CommandLine) > 13 And Left(CommandLine, 13) = "Eingabedatei=" Then
                    kserver.SetValue("Eingabedatei", Mid(CommandLine, 14), RegistryValueKind.String)
                ElseIf Len(CommandLine) > 9 And Left(CommandLine, 9) = "Passwort=" Then
                    kserver.SetValue("Passwort", Mid(CommandLine, 10), RegistryValueKind.String)
                ElseIf Len(CommandLine) > 11 And Left(CommandLine, 11) = "Kassedruck=" Then
                    ' Int turns the text into a number rounded down before it is stored as a
                    ' DWord. Text that is not numeric throws: members already handled stay
                    ' written, later ones are skipped, and the Catch block runs. Example:
                    ' Port=20007 stores 20007.
                    kserver.SetValue("Kassedruck", Int(Mid(CommandLine, 12)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 4 And Left(CommandLine, 4) = "COM=" Then
                    kserver.SetValue("COM", Mid(CommandLine, 5), RegistryValueKind.String)
                ElseIf Len(CommandLine) > 3 And Left(CommandLine, 3) = "IP=" Then
                    kserver.SetValue("IP", Mid(CommandLine, 4), RegistryValueKind.String)
                ElseIf Len(CommandLine) > 7 And Left(CommandLine, 7) = "Lizenz=" Then
                    kserver.SetValue("Lizenz", Mid(CommandLine, 8), RegistryValueKind.String)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "Port=" Then
                    kserver.SetValue("Port", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 7 And Left(CommandLine, 7) = "Betrag=" Then
                    kserver.SetValue("Betrag", Int(Mid(CommandLine, 8)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 9 And Left(CommandLine, 9) = "Funktion=" Then
                    kserver.SetValue("Funktion", Int(Mid(CommandLine, 10)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 8 And Left(CommandLine, 8) = "ComStop=" Then
                    kserver.SetValue("ComStop", Int(Mid(CommandLine, 9)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 9 And Left(CommandLine, 9) = "ComSpeed=" Then
                    kserver.SetValue("ComSpeed", Int(Mid(CommandLine, 10)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 9 And Left(CommandLine, 9) = "Provider=" Then
                    kserver.SetValue("Provider", Int(Mid(CommandLine, 10)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "Test=" Then
                    kserver.SetValue("Test", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 4 And Left(CommandLine, 4) = "Typ=" Then
                    kserver.SetValue("Typ", Int(Mid(CommandLine, 5)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 4 And Left(CommandLine, 4) = "PIN=" Then
                    kserver.SetValue("PIN", Int(Mid(CommandLine, 5)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 7 And Left(CommandLine, 7) = "Dialog=" Then
                    kserver.SetValue("Dialog", Int(Mid(CommandLine, 8)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 13 And Left(CommandLine, 13) = "StornoBetrag=" Then
                    kserver.SetValue("StornoBetrag", Int(Mid(CommandLine, 14)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 14 And Left(CommandLine, 14) = "StornoBelegNr=" Then
                    kserver.SetValue("StornoBelegNr", Int(Mid(CommandLine, 15)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 9 And Left(CommandLine, 9) = "Abmelden=" Then
                    kserver.SetValue("Abmelden", Int(Mid(CommandLine, 10)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLFA=" Then
                    kserver.SetValue("FLFA", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLKM=" Then
                    kserver.SetValue("FLKM", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)

                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLC1=" Then
                    kserver.SetValue("FLC1", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLM1=" Then
                    kserver.SetValue("FLM1", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLB1=" Then
                    kserver.SetValue("FLB1", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)

                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLC2=" Then
                    kserver.SetValue("FLC2", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLM2=" Then
                    kserver.SetValue("FLM2", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLB2=" Then
                    kserver.SetValue("FLB2", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)

                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLC3=" Then
                    kserver.SetValue("FLC3", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLM3=" Then
                    kserver.SetValue("FLM3", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLB3=" Then
                    kserver.SetValue("FLB3", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)

                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLC4=" Then
                    kserver.SetValue("FLC4", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLM4=" Then
                    kserver.SetValue("FLM4", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLB4=" Then
                    kserver.SetValue("FLB4", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)

                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLC5=" Then
                    kserver.SetValue("FLC5", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLM5=" Then
                    kserver.SetValue("FLM5", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLB5=" Then
                    kserver.SetValue("FLB5", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)

                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLC6=" Then
                    kserver.SetValue("FLC6", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLM6=" Then
                    kserver.SetValue("FLM6", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLB6=" Then
                    kserver.SetValue("FLB6", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)

                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLC7=" Then
                    kserver.SetValue("FLC7", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLM7=" Then
                    kserver.SetValue("FLM7", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLB7=" Then
                    kserver.SetValue("FLB7", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)

                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLC8=" Then
                    kserver.SetValue("FLC8", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLM8=" Then
                    kserver.SetValue("FLM8", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLB8=" Then
                    kserver.SetValue("FLB8", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)

                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLC9=" Then
                    kserver.SetValue("FLC9", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLM9=" Then
                    kserver.SetValue("FLM9", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5) = "FLB9=" Then
                    kserver.SetValue("FLB9", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)

                ElseIf Len(CommandLine) > 5 And Left(CommandLine, 5).ToLower = "diag=" Then
                    kserver.SetValue("Diag", Int(Mid(CommandLine, 6)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 9 And Left(CommandLine, 9).ToLower = "original=" Then
                    kserver.SetValue("Original", Int(Mid(CommandLine, 10)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 13 And Left(CommandLine, 13).ToLower = "kartennummer=" Then
                    kserver.SetValue("Kartennummer", Mid(CommandLine, 14), RegistryValueKind.String)
                ElseIf Len(CommandLine) > 13 And Left(CommandLine, 13).ToLower = "kartegueltig=" Then
                    kserver.SetValue("Kartegueltig", Mid(CommandLine, 14), RegistryValueKind.String)
                ElseIf Len(CommandLine) > 9 And Left(CommandLine, 9).ToLower = "kartecvc=" Then
                    ' Mid with a length of 4 keeps at most four characters, so KarteCVC=12345
                    ' stores 1234.
                    kserver.SetValue("KarteCVC", Mid(CommandLine, 10, 4), RegistryValueKind.String)
                ElseIf Len(CommandLine) > 6 And Left(CommandLine, 6).ToLower = "alter=" Then
                    kserver.SetValue("Alter", Int(Mid(CommandLine, 7)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 20 And Left(CommandLine, 20).ToLower = "reservierungbelegnr=" Then
                    kserver.SetValue("ReservierungBelegNr", Int(Mid(CommandLine, 21)), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 18 And Left(CommandLine, 18).ToLower = "reservierungrefnr=" Then
                    kserver.SetValue("ReservierungRefNr", Mid(CommandLine, 19), RegistryValueKind.String)
                ElseIf Len(CommandLine) > 16 And Left(CommandLine, 16).ToLower = "reservierungaid=" Then
                    kserver.SetValue("ReservierungAID", Mid(CommandLine, 17), RegistryValueKind.String)
                ElseIf Len(CommandLine) > 9 And Left(CommandLine, 9).ToLower = "freitext=" Then
                    kserver.SetValue("Freitext", Mid(CommandLine, 10), RegistryValueKind.String)
                ElseIf Len(CommandLine) > 7 And Left(CommandLine, 7).ToLower = "sperre=" Then
                    ' The raw text is passed with the DWord kind, so converting it to a number is
                    ' left to SetValue, which throws on non-numeric text.
                    kserver.SetValue("Sperre", Mid(CommandLine, 8), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 8 And Left(CommandLine, 8).ToLower = "sprache=" Then
                    kserver.SetValue("Sprache", Mid(CommandLine, 9), RegistryValueKind.String)
                ElseIf Len(CommandLine) > 17 And Left(CommandLine, 17).ToLower = "trinkgeldbelegnr=" Then
                    kserver.SetValue("TrinkgeldBelegNr", Mid(CommandLine, 18), RegistryValueKind.DWord)
                ElseIf Len(CommandLine) > 9 And Left(CommandLine, 9).ToLower = "waehrung=" Then
                    kserver.SetValue("Waehrung", Mid(CommandLine, 10), RegistryValueKind.String)
                End If
            Next

            ' GetValue returns the empty default when START_UPDATE is absent. The length test
            ' needs at least two characters, so an empty or one-character path starts nothing.
            Dim ServerFile As String = kserver.GetValue("START_UPDATE", "")
            ' The failure result is written before any launch, so unless the started program
            ' replaces it, the exit code read at the end is 999 with this text; with no program
            ' configured, the exit code is this 999.
            kserver.SetValue("Ergebnis", 999, RegistryValueKind.DWord)
            kserver.SetValue("ErgebnisText", "Programmstart fehlgeschlagen", RegistryValueKind.String)
            Dim prcST As Process
            If Len(ServerFile) > 1 Then
                ' Aktiv = 1 marks a run in progress; the wait below ends once the started program
                ' sets it to anything else or deletes it.
                kserver.SetValue("Aktiv", 1, RegistryValueKind.DWord)
                ' The handle is closed before Process.Start so the values written above reach the
                ' registry before the started program reads them.
                kserver.Close()
                ' If the file cannot be started, Process.Start throws and the Catch block sets
                ' exit code 999.
                prcST = Process.Start(ServerFile)
                ' A fixed five-second pause comes first, so every launch waits at least that long;
                ' polling then runs every half second.
                System.Threading.Thread.Sleep(5000)
                ' Each pass reads Aktiv through a freshly opened key via ZVTValue. The loop stops
                ' when Aktiv is no longer 1 or the process has exited; a deleted value returns
                ' Nothing, which does not equal 1. And evaluates both sides on every pass.
                While ZVTValue("Aktiv") = 1 And Not prcST.HasExited
                    System.Threading.Thread.Sleep(500)
                End While
            End If

            ' With no program started, this is the only Close and commits the preset Ergebnis
            ' values; after a launch the handle was already closed above.
            kserver.Close()
            ' The exit code is whatever Ergebnis holds now: the 999 preset, or the number the
            ' started program wrote. A value that cannot convert to Integer throws into the Catch
            ' block.
            Environment.ExitCode = ZVTValue("Ergebnis")
        Catch ex As Exception
            ' Any exception, whether from a missing key, a bad numeric argument or a failed
            ' launch, gives the same 999 as the preset failure result.
            Environment.ExitCode = 999

            ' A relative name, so the log is written to the current working directory.
            Dim errFile As String = "zvtstarterror.log"

            Dim stlog As FileStream
            ' An existing log is appended to, so entries from earlier failures are kept.
            If IO.File.Exists(errFile) Then
                stlog = New FileStream(errFile, FileMode.Append, FileAccess.Write)
            Else
                stlog = New FileStream(errFile, FileMode.Create, FileAccess.Write)
            End If
            Dim swlog As New StreamWriter(stlog)
            ' Message and stack trace go on two lines, each stamped with day, month, two-digit
            ' year and milliseconds; Now is read separately for each line, so the two stamps can
            ' differ slightly.
            swlog.WriteLine(DateAndTime.Now.ToString("dd.MM.yy HH:mm:ss.fff") & " " & ex.Message)
            swlog.WriteLine(DateAndTime.Now.ToString("dd.MM.yy HH:mm:ss.fff") & " " & ex.StackTrace)
            ' Flush writes the buffered lines out before closing, and the closes release the file
            ' for the next failing run.
            swlog.Flush()
            swlog.Close()
            stlog.Close()
        End Try

    End Sub


End Module
