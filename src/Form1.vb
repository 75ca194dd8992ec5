' Switches a game's language by writing registry values under the local machine hive, and offers
' buttons that open web pages or close the window. A click on Button1 checks for administrator
' rights, maps the checked radio button to a locale code and a language name, and opens two
' writable game keys. It then writes Locale and Language, rewrites the GDFBinary path, closes both
' keys and reports success only if no guarded write failed. The two key fields are reopened on
' every click.
Imports Microsoft.Win32
Public Class Form1
    ''' <summary>
    ''' The root hive that both game keys are opened from, in either the 32-bit or the 64-bit
    ''' layout.
    ''' </summary>
    Dim key As RegistryKey = Registry.LocalMachine
    Dim electronicArtsKey As RegistryKey
    Dim eaGamesKey As RegistryKey

    ''' <summary>
    ''' Shown in Label2 when the form loads.
    ''' </summary>
    Public version As String = "1.0"
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Label2.Text = version

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim url As String = "http://www.gameshop.example/products/Battlefield-3-LIMITED-EDITION-CD-Key-for-Origin-%252d-Scan.html"

        Process.Start(url)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' These defaults remain if no radio button is checked. Each If below runs on its own, so a
        ' later checked button would override an earlier one.
        Dim locale As String = "en"
        Dim languageName As String = "English"

        ' Opening keys under the local machine hive for writing needs elevation, so without it the
        ' form closes before anything is written.
        If Not My.User.IsInRole(ApplicationServices.BuiltInRole.Administrator) Then

            MsgBox("THIS PROGRAM IS NOT BEING RUN AS ADMINISTRATOR, so cannot complete the language change! PLEASE RIGHT CLICK THE PROGRAM AND PRESS 'RUN AS ADMINISTRATOR' OR THE PROGRAM WILL NOT WORK!")
            Me.Close()
            Exit Sub
        End If

        If RadioButton1.Checked = True Then

            locale = "en_US"
            languageName = "English"

        End If

        If RadioButtonde.Checked = True Then

            locale = "de_DE"
            languageName = "German"

        End If


        If RadioButtonpl.Checked = True Then

            locale = "pl_PL"
            languageName = "Polish"

        End If


        If RadioButtones.Checked = True Then

            locale = "es"
            languageName = "Spanish"

        End If


        If RadioButtonfr.Checked = True Then

            locale = "fr_FR"
            languageName = "French"

        End If


        If RadioButtonit.Checked = True Then

            locale = "it_IT"
            languageName = "Italian"

        End If


        If RadioButtonru.Checked = True Then

            locale = "ru_RU"
            languageName = "Russian"

        End If


        Dim failed As Boolean
        ' The x86 program folder is taken as a sign of 64-bit Windows, where a 32-bit program's
        ' keys sit under Wow6432Node. OpenSubKey returns Nothing for a missing key, so the
        ' SetValue calls below then throw and land in their Catch blocks.
        If System.IO.Directory.Exists("C:\Program Files (x86)") Then

            eaGamesKey = key.OpenSubKey("SOFTWARE\Wow6432Node\EA Games\Battlefield 3", True)
            electronicArtsKey = key.OpenSubKey("SOFTWARE\Wow6432Node\Electronic Arts\Battlefield 3", True)


        Else

            electronicArtsKey = key.OpenSubKey("SOFTWARE\Electronic Arts\Battlefield 3", True)
            eaGamesKey = key.OpenSubKey("SOFTWARE\EA Games\Battlefield 3", True)


        End If


        'SOFTWARE\Wow6432Node\EA Games\Battlefield 3

        Try

            eaGamesKey.SetValue("Locale", locale)
        Catch ex As Exception
            MessageBox.Show("error I think.1 The EA Games\Battlefield 3 key is missing or cannot be written, so the language change is not complete.")
            failed = True

        End Try

        ' If this key is missing, both this block and the next one fail, so the user sees two
        ' messages.
        Try
        electronicArtsKey.SetValue("Locale", locale)
        Catch ex As Exception
            MessageBox.Show("error I think.1 The Electronic Arts\Battlefield 3 key is missing or cannot be written, so the language change is not complete.")
            failed = True

        End Try


        Try
        electronicArtsKey.SetValue("Locale", locale)
        electronicArtsKey.SetValue("Language", languageName)
        Catch ex As Exception
            MessageBox.Show("error I think.2 The language values of the Electronic Arts\Battlefield 3 key could not be written, so the language change is not complete.")
            failed = True


        End Try

        ' Whatever language was chosen, only the Russian DLL name is swapped for the US English
        ' one. Errors here are swallowed and do not set failed.
        Try
            Dim gdfBinary As String
            gdfBinary = electronicArtsKey.GetValue("GDFBinary")
            gdfBinary = Replace(gdfBinary, "GDFBinary_ru_RU.dll", "GDFBinary_en_US.dll")
            electronicArtsKey.SetValue("GDFBinary", gdfBinary)
        Catch ex As Exception

        End Try




        Try
            Dim gdfBinary As String
            gdfBinary = eaGamesKey.GetValue("GDFBinary")
            gdfBinary = Replace(gdfBinary, "GDFBinary_ru_RU.dll", "GDFBinary_en_US.dll")
            eaGamesKey.SetValue("GDFBinary", gdfBinary)

        Catch ex As Exception


        End Try
        ' The null-conditional form closes only the keys that actually opened.
        electronicArtsKey?.Close()
        eaGamesKey?.Close()
' The success message appears only if none of the three guarded writes above set failed.
If Not failed Then MessageBox.Show("Language change done!! You can now start the game and the game will function in your preferred language. If it doesn't work then please press 'check for program updates' and use the language change manually")

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Process.Start with a URL opens it in the default browser. Button3 and PictureBox3 below do
    ''' the same.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

        Process.Start("http://www.gameshop.example/products/Battlefield-3-LIMITED-EDITION-CD-Key-for-Origin-%252d-Scan.html")


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Process.Start("http://www.gameshop.example/battlefield-3-origin/bf3lang.html")


    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click

        Process.Start("http://www.gameshop.example/products/Battlefield-3-LIMITED-EDITION-CD-Key-for-Origin-%252d-Scan.html")

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


End Class
