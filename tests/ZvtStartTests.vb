''' <summary>
''' Runs ZVTSTART.exe under Mono as a cash register calls it, each test with a HOME of its own,
''' so with its own Mono registry (HOME/.mono/registry) and its own working folder.
''' </summary>
Public Class ZvtStartTests

    ''' <summary>
    ''' Each test instance gets a new temp folder, used as both HOME and working directory, so runs
    ''' never see each other's registry or log.
    ''' </summary>
    Private ReadOnly home As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "zvt-" & Guid.NewGuid().ToString("N"))).FullName
    ''' <summary>
    ''' Stored reads this Mono registry file, and some tests write it directly to set up a key.
    ''' </summary>
    Private ReadOnly zvtKey As String = Path.Combine(home, ".mono", "registry", "CurrentUser", "software", "talnorix", "zvt", "values.xml")

    Private Function Run(program As String, arguments As String) As Integer
        Dim start As ProcessStartInfo = StandIn.MonoStart(program, arguments)
        start.WorkingDirectory = home
        start.EnvironmentVariables("HOME") = home
        Using running As Process = Process.Start(start)
            ' After 60 seconds the process is killed before the assertion fails, so no run
            ' outlives its test.
            Dim ended As Boolean = running.WaitForExit(60000)
            If Not ended Then running.Kill()
            Assert.True(ended, program & " did not end")
            Return running.ExitCode
        End Using
    End Function

    ''' <summary>
    ''' The ZVT key's values as "type:value", read from Mono's registry file.
    ''' </summary>
    Private Function Stored() As Dictionary(Of String, String)
        ' Each value maps its name to "type:value". A repeated name would make ToDictionary throw.
        Return XDocument.Load(zvtKey).Root.Elements("value").ToDictionary(Function(v) v.Attribute("name").Value, Function(v) v.Attribute("type").Value & ":" & v.Value)
    End Function

    <Fact>
    Public Sub ArgumentsAreStoredWithTheirTypesAndTheExitCodeIsTheProgramsErgebnis()
        ' Its exit code is ignored; only the registry state it leaves matters here.
        Run("EasyZVT.exe", "/setup")
        Assert.Equal(0, Run("ZVTSTART.exe", "easyzvt:KasseNr=7 Betrag=1234 Funktion=1 kartecvc=123"))
        Dim values As Dictionary(Of String, String) = Stored()
        Assert.Equal("string:7", values("KasseNr"))
        Assert.Equal("int:1234", values("Betrag"))
        ' The argument was written as kartecvc but is stored under KarteCVC, as a string.
        Assert.Equal("string:123", values("KarteCVC"))
        Assert.Equal("int:0", values("Aktiv"))
        Assert.Equal("int:0", values("Ergebnis"))
    End Sub

    <Fact>
    Public Sub WithoutStartUpdateTheResultIs999ProgrammstartFehlgeschlagen()
        Directory.CreateDirectory(Path.GetDirectoryName(zvtKey))
        ' The key exists but has no START_UPDATE value.
        File.WriteAllText(zvtKey, "<values></values>")
        ' Linux keeps the low byte of an exit code: 999 leaves 231.
        Assert.Equal(999 And 255, Run("ZVTSTART.exe", "Betrag=5"))
        Assert.Equal("int:999", Stored()("Ergebnis"))
        Assert.Equal("string:Programmstart fehlgeschlagen", Stored()("ErgebnisText"))
    End Sub

    <Fact>
    Public Sub AProgramThatEndsWithoutResettingAktivEndsTheWaitWith999()
        Directory.CreateDirectory(Path.GetDirectoryName(zvtKey))
        ' /bin/true exits at once without resetting Aktiv, so Aktiv stays 1.
        File.WriteAllText(zvtKey, "<values><value name=""START_UPDATE"" type=""string"">/bin/true</value></values>")
        Assert.Equal(999 And 255, Run("ZVTSTART.exe", "Betrag=5"))
        Assert.Equal("int:1", Stored()("Aktiv"))
    End Sub

    <Fact>
    Public Sub WithoutTheZvtKeyTheErrorIsAppendedToTheLogAndTheExitCodeIs999()
        Assert.Equal(999 And 255, Run("ZVTSTART.exe", "Betrag=5"))
        ' Running twice and finding four lines shows the second run adds to the log instead of
        ' replacing it.
        Run("ZVTSTART.exe", "Betrag=5")
        Dim log As String() = File.ReadAllLines(Path.Combine(home, "zvtstarterror.log"))
        Assert.Equal(4, log.Length)
        Assert.Contains("Object reference not set", log(2))
        Assert.Contains("Main", log(3))
    End Sub

End Class
