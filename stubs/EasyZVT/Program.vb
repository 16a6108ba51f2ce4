' Stand-in for the payment program that ZVTSTART starts. The real program drives a card terminal,
' which is not rebuilt: this one reads Betrag and Funktion from HKCU\Software\TALNORIX\ZVT,
' answers in Ergebnis and ErgebnisText (a payment with an amount succeeds with 0, one without is
' refused with 1) and sets Aktiv to 0, which ends ZVTSTART's wait.
' "mono EasyZVT.exe /setup" creates the ZVT key with START_UPDATE naming this program, as the
' payment program's set-up does for a new user.
Module Program

    Private Const ZVTKey As String = "Software\TALNORIX\ZVT"

    Sub Main(args As String())
        If args.Length > 0 AndAlso args(0) = "/setup" Then
            Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(ZVTKey)
                key.SetValue("START_UPDATE", Reflection.Assembly.GetExecutingAssembly().Location, RegistryValueKind.String)
            End Using
            Return
        End If

        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(ZVTKey, True)
            Dim betrag As Integer = key.GetValue("Betrag", 0)
            Dim funktion As Integer = key.GetValue("Funktion", 0)
            If betrag > 0 Then
                key.SetValue("Ergebnis", 0, RegistryValueKind.DWord)
                key.SetValue("ErgebnisText", "Funktion " & funktion & ": " & FormatNumber(betrag / 100, 2) & " EUR bezahlt", RegistryValueKind.String)
            Else
                key.SetValue("Ergebnis", 1, RegistryValueKind.DWord)
                key.SetValue("ErgebnisText", "Funktion " & funktion & ": kein Betrag, abgelehnt", RegistryValueKind.String)
            End If
            key.SetValue("Aktiv", 0, RegistryValueKind.DWord)
        End Using
    End Sub

End Module
