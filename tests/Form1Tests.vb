Imports System.IO
Imports System.Security.Principal
Imports BF3_AlveRo_languagechange

' Drives Form1 through its controls against keys made under this test run's own
' MONO_REGISTRY_PATH, which Mono reads once, at the process's first registry call.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' A random folder under the temp path serves as this run's working directory, its script
    ''' folder and, through the shared constructor, its registry store; being Shared, it is the same
    ''' for every test.
    ''' </summary>
    Private Shared ReadOnly work As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ' Form1 checks this name relative to the working directory, which is work.
    Private Shared ReadOnly programFilesX86 As String = Path.Combine(work, "C:\Program Files (x86)")
    ''' <summary>
    ''' Saved before the constructor changes the working directory, so Dispose can put it back.
    ''' </summary>
    Private ReadOnly home As String = Environment.CurrentDirectory
    Private form As New Form1

    ''' <summary>
    ''' A shared constructor runs before the first instance is built, so the variable is set before
    ''' the instance constructor's DeleteSubKeyTree makes the process's first registry call.
    ''' </summary>
    Shared Sub New()
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(work, "registry"))
    End Sub

    Public Sub New()
        ' As the start does with AuthenticationMode.Windows.
        Threading.Thread.CurrentPrincipal = New WindowsPrincipal(WindowsIdentity.GetCurrent())
        ' The registry store outlives each test, so every test starts by wiping it; False keeps
        ' this from throwing when SOFTWARE is not there yet.
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE", False)
        Directory.CreateDirectory(work)
        ' Relative paths resolve inside work from here on: Form1's check for the x86 folder and
        ' the scripts that Page writes.
        Environment.CurrentDirectory = work
        ' Both vendor keys are seeded under the plain and the Wow6432Node roots with Russian
        ' values, so a test can tell which keys were rewritten; only the Electronic Arts key gets
        ' a Language value.
        For Each root As String In {"SOFTWARE", "SOFTWARE\Wow6432Node"}
            MakeKey(root & "\Electronic Arts\Battlefield 3").SetValue("Language", "Russian")
            MakeKey(root & "\EA Games\Battlefield 3")
        Next
    End Sub

    ''' <summary>
    ''' xUnit calls this after each test; the x86 folder is removed so a later test does not see a
    ''' 64-bit system.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Environment.CurrentDirectory = home
        If Directory.Exists(programFilesX86) Then Directory.Delete(programFilesX86)
    End Sub

    ''' <summary>
    ''' The key is returned still open so the caller can add more values to it.
    ''' </summary>
    Private Shared Function MakeKey(name As String) As RegistryKey
        MakeKey = Registry.LocalMachine.CreateSubKey(name)
        MakeKey.SetValue("Locale", "ru_RU")
        MakeKey.SetValue("GDFBinary", "C:\Games\Battlefield 3\GDFBinary_ru_RU.dll")
    End Function

    ''' <summary>
    ''' The key must exist, since GetValue is called on what OpenSubKey returns; a missing value
    ''' gives Nothing.
    ''' </summary>
    Private Shared Function Value(name As String, valueName As String) As Object
        Return Registry.LocalMachine.OpenSubKey(name).GetValue(valueName)
    End Function

    ' Clicks the control with the form shown, closing each message box that the click opens;
    ' returns their texts.
    Private Function Click(control As Control) As List(Of String)
        Dim shown As New List(Of String)
        ' The box opened by the click is modal and keeps pumping messages, so this timer's Tick
        ' fires while the box is up, and the box can be read and closed.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If box IsNot form Then
                            ' The box's text is taken as all its private string fields joined by
                            ' spaces, so asserts use Contains rather than Equal.
                            shown.Add(String.Join(" ", From field In box.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                                                       Where field.FieldType Is GetType(String) Select field.GetValue(box)))
                            box.Close()
                        End If
                    Next
                End Sub
            If Not form.Visible Then form.Show()
            timer.Start()
            ' OnClick is protected, so it is invoked through reflection; it raises the Click event
            ' on this thread and returns only after any boxes have been closed.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
        End Using
        Return shown
    End Function

    ''' <summary>
    ''' Whatever the language, GDFBinary is expected to become the en_US DLL, so choosing de_DE
    ''' still expects GDFBinary_en_US.dll.
    ''' </summary>
    Private Sub AssertLanguage(root As String, locale As String, language As String)
        Assert.Equal(locale, Value(root & "\EA Games\Battlefield 3", "Locale"))
        Assert.Equal(locale, Value(root & "\Electronic Arts\Battlefield 3", "Locale"))
        Assert.Equal(language, Value(root & "\Electronic Arts\Battlefield 3", "Language"))
        Assert.Equal("C:\Games\Battlefield 3\GDFBinary_en_US.dll", Value(root & "\EA Games\Battlefield 3", "GDFBinary"))
        Assert.Equal("C:\Games\Battlefield 3\GDFBinary_en_US.dll", Value(root & "\Electronic Arts\Battlefield 3", "GDFBinary"))
    End Sub

    <Fact>
    Public Sub StartShowsBannersAndVersion()
        ' Set before Show, so loading the form copies it into Label2.
        form.version = "2.7"
        form.Show()
        Assert.Equal("2.7", form.Label2.Text)
        Assert.NotNull(form.PictureBox2.Image)
        Assert.NotNull(form.PictureBox3.Image)
    End Sub

    <Fact>
    Public Sub ActivateWritesTheChosenLanguageIntoBothKeys()
        form.Show()
        form.RadioButtonde.Checked = True
        Dim shown = Click(form.Button1)
        ' Assert.Single also demands that exactly one box was shown.
        Assert.Contains("Language change done!!", Assert.Single(shown))
        AssertLanguage("SOFTWARE", "de_DE", "German")
        ' The keys opened for writing are closed when the handler ends.
        For Each field In {"electronicArtsKey", "eaGamesKey"}
            ' The handler's keys are read from private fields; a closed RegistryKey throws
            ' ObjectDisposedException on GetValue.
            Dim handle = CType(GetType(Form1).GetField(field, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(form), RegistryKey)
            Assert.Throws(Of ObjectDisposedException)(Function() handle.GetValue("Locale"))
        Next
    End Sub

    <Fact>
    Public Sub ExitClosesTheForm()
        Click(form.Button2)
        Assert.True(form.IsDisposed)
    End Sub

    ' Mono hands the URL to no browser: it runs it as a program path relative to the working
    ' directory, "//" read as "/", so a script there shows that the page was asked for.
    <Fact>
    Public Sub LinksOpenTheUpdateAndProductPages()
        Dim update = Page("http:/www.gameshop.example/battlefield-3-origin/bf3lang.html")
        Dim product = Page("http:/www.gameshop.example/products/Battlefield-3-LIMITED-EDITION-CD-Key-for-Origin-%252d-Scan.html")
        Click(form.Button3)
        ' Each run of the script adds one line to its log, so a count of lines is a count of
        ' openings.
        Assert.True(Opened(update, 1))
        Click(form.PictureBox2)
        Assert.True(Opened(product, 1))
        Click(form.PictureBox3)
        ' Both pictures lead to the same page, so the second opening makes that log two lines
        ' long.
        Assert.True(Opened(product, 2))
    End Sub

    Private Function Page(url As String) As String
        Dim script = Path.Combine(work, url)
        Directory.CreateDirectory(Path.GetDirectoryName(script))
        ' $0 is the script's own path, so the log it appends to is the path that Page returns.
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo >> ""$0.opened""" & vbLf)
        ' Execute permission lets the page address be run as a program.
        Process.Start("chmod", "+x """ & script & """").WaitForExit()
        Return script & ".opened"
    End Function

    Private Shared Function Opened(log As String, times As Integer) As Boolean
        ' The page opens in another process, so the log is polled up to 50 times at 100 ms, about
        ' five seconds in all.
        For wait = 1 To 50
            If File.Exists(log) AndAlso File.ReadAllLines(log).Length = times Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    <Fact>
    Public Sub ActivateWithNoLanguageCheckedWritesEnglish()
        form.Show()
        For Each choice As RadioButton In form.GroupBox1.Controls.OfType(Of RadioButton)
            choice.Checked = False
        Next
        Click(form.Button1)
        AssertLanguage("SOFTWARE", "en", "English")
    End Sub

    <Fact>
    Public Sub ActivateByNonAdministratorWritesNothingAndCloses()
        ' A GenericPrincipal with no roles fails the administrator check.
        Threading.Thread.CurrentPrincipal = New GenericPrincipal(New GenericIdentity("user"), {})
        form.Show()
        form.RadioButtonde.Checked = True
        Dim shown = Click(form.Button1)
        Assert.Contains("NOT BEING RUN AS ADMINISTRATOR", Assert.Single(shown))
        Assert.True(form.IsDisposed)
        Assert.Equal("ru_RU", Value("SOFTWARE\EA Games\Battlefield 3", "Locale"))
        Assert.Equal("ru_RU", Value("SOFTWARE\Electronic Arts\Battlefield 3", "Locale"))
    End Sub

    <Theory>
    <InlineData("Electronic Arts", "EA Games")>
    <InlineData("EA Games", "Electronic Arts")>
    Public Sub ActivateWithAnAbsentKeyStillWritesTheOther(absent As String, other As String)
        ' Only the key under SOFTWARE is removed; the Wow6432Node copies stay in place.
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\" & absent)
        form.Show()
        form.RadioButtonfr.Checked = True
        Dim shown = Click(form.Button1)
        Assert.NotEmpty(shown)
        Assert.All(shown, Sub(text) Assert.Contains("error I think.", text))
        ' Each box has to name the missing key, not the one that was written.
        Assert.All(shown, Sub(text) Assert.Contains(absent & "\Battlefield 3 key", text))
        Assert.Equal("fr_FR", Value("SOFTWARE\" & other & "\Battlefield 3", "Locale"))
    End Sub

    <Fact>
    Public Sub ActivateOn64BitWindowsWritesTheWow6432NodeKeys()
        ' Creating this folder makes Form1 treat the system as 64-bit; the Polish values must land
        ' under Wow6432Node, while the plain SOFTWARE keys keep ru_RU.
        Directory.CreateDirectory(programFilesX86)
        form.Show()
        form.RadioButtonpl.Checked = True
        Click(form.Button1)
        AssertLanguage("SOFTWARE\Wow6432Node", "pl_PL", "Polish")
        Assert.Equal("ru_RU", Value("SOFTWARE\EA Games\Battlefield 3", "Locale"))
    End Sub
End Class
