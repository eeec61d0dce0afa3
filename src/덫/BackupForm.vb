' A Windows Forms dialog that shows, backs up and migrates the subkeys stored under
' HKEY_CURRENT_USER\Software\Klucznik. On load, each subkey's Nazwa, Opis and Lokalizacja values
' fill the grid. The backup button runs an elevated regedit to export the whole branch to a .reg
' file on the desktop. The import button copies every subkey into a SQL Server table, then deletes
' the copied subkeys. The import check reads the grid, so it reflects the registry only as it was
' at load.
Namespace 덫
    Public Class BackupForm
        Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
            Close()
        End Sub

        Private Sub btnBackup_Click(sender As Object, e As EventArgs) Handles btnBackup.Click
            ' Fixed file name on the desktop; it is wrapped in quotes in Arguments below so spaces
            ' in the desktop path stay part of one argument.
            Dim plik As String = My.Computer.FileSystem.SpecialDirectories.Desktop + "/regdump.reg"

            Try
                ' UseShellExecute must be True for the "runas" verb to raise the elevation prompt;
                ' declining it makes Process.Start throw, which lands in the Catch below.
                Dim proces As Process = Process.Start(New ProcessStartInfo With
                {
                    .UseShellExecute = True,
                    .WorkingDirectory = Environment.CurrentDirectory,
                    .FileName = "regedit",
                    .Verb = "runas",
                    .Arguments = "/e """ + plik + """ HKEY_CURRENT_USER\Software\Klucznik"
                })
                proces.WaitForExit() ' Czekamy na zamknięcie się procesu REGEDT, aby po wypływie wiadomości był dostępny odpowiedni błąd

                If proces.ExitCode = 0 Then
                    ' Utworzono pomyślnie BAK
                    MsgBox("Plik zapasowy został utworzony i zapisany na Twoim pulpicie", MsgBoxStyle.Information)
                Else
                    ' Wystąpił błąd
                    MsgBox("Nie udało się utworzyć kopii zapasowej" + vbNewLine + vbNewLine + "Sprawdź, czy nie jest uruchomionych wiele wystąpień programu ""Rejestr systemowy"" Systemu Windows, posiadasz wystarczające uprawnienia do odczytu żądanego konaru oraz czy posiadasz wystarczającą ilość miejsca na dysku", MsgBoxStyle.Exclamation)
                End If
            Catch ex As Exception
                ' Wystąpił błąd
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        End Sub

        Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
            ' The grid is filled only in RefreshUI, so an empty grid means no subkeys existed when
            ' the form loaded.
            If dgvZestawienia.Rows.Count = 0 Then
                MsgBox("Aktualnie system nie zawiera wpisów świadczących o wcześniejszym działaniu aplikacji", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            Dim cstring As String = My.Settings.BazaSQL_ConnectionString

            If MessageBox.Show("Czy na pewno zaimportować informacje do bazy danych?" + vbNewLine + "Po pozytywnym końcu procesu operacja jest nieodwracalna" + vbNewLine + "Dodatkowo, wymagane jest utworzenie kopii BAK lub samodzielne przygotowanie listy importowanych aplikacji i odpowiedniej ścieżki", "Importuj do bazy danych", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
            Dim SQLConn As New SqlClient.SqlConnection(cstring) ' Nawiązanie połączenia z serwerem SQL
            ' Open sits outside any Try, so a connection failure propagates out of this handler.
            SQLConn.Open()

            Try
                ' Utworzenie tabeli na serwerze (jeżeli nie istnieje)
                Dim SQLCmd1 As SqlClient.SqlCommand = SQLConn.CreateCommand
                ' CREATE TABLE fails when the table already exists; the empty Catch swallows that
                ' and every other error, so a real problem here only shows up at the first INSERT.
                SQLCmd1.CommandText = "CREATE TABLE Klucznik (Nazwa Varchar(128) PRIMARY KEY NOT NULL, Opis Text, Lokalizacja Text, Notatki Text, SciezkaWzgledna Text);"
                SQLCmd1.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            Dim remove_queue As New List(Of String)

            Using rootKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Klucznik")
                For Each i In rootKey.GetSubKeyNames
                    Dim entryKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Klucznik\" + i)

                    Dim cmd As SqlClient.SqlCommand = SQLConn.CreateCommand
                    ' Nazwa is the primary key, so a subkey whose Nazwa already exists in the
                    ' table makes ExecuteNonQuery throw.
                    cmd.CommandText = "INSERT INTO Klucznik (Nazwa, Opis, Lokalizacja, Notatki, SciezkaWzgledna) VALUES (@nazwa, @opis, @lokalizacja, @notatki, @sciezka)"
                    cmd.Parameters.AddWithValue("@nazwa", entryKey.GetValue("Nazwa"))
                    cmd.Parameters.AddWithValue("@opis", entryKey.GetValue("Opis"))
                    cmd.Parameters.AddWithValue("@lokalizacja", entryKey.GetValue("Lokalizacja"))
                    cmd.Parameters.AddWithValue("@notatki", entryKey.GetValue("Notatki"))
                    entryKey.Close()
                    ' SciezkaWzgledna holds the subkey's own name, not a stored value, so the
                    ' registry path can be rebuilt from the row.
                    cmd.Parameters.AddWithValue("@sciezka", i)
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                    ' Deletion is deferred until every insert has run; if any insert throws, no
                    ' subkey is removed, although rows inserted before it stay in the table.
                    remove_queue.Add(i)
                Next
            End Using

            For Each i In remove_queue
                ' DeleteSubKey throws if the entry has child subkeys of its own.
                Microsoft.Win32.Registry.CurrentUser.DeleteSubKey("Software\Klucznik\" + i)
            Next

            SQLConn.Close()
            SQLConn.Dispose()

            MsgBox("Proces został zakończony pomyślnie" + vbNewLine + vbNewLine + "Wszystkie wyniki zostały zapisane w bazie danych", MsgBoxStyle.Information)
            Me.Close()
        End Sub

        Private Sub RefreshUI(sender As Object, e As EventArgs) Handles MyBase.Load
            ' Clearing first keeps rows from piling up if this runs more than once.
            dgvZestawienia.Rows.Clear()

            Using rootKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Klucznik")
                ' A missing branch leaves the grid empty, which the import button reports as
                ' nothing to import.
                If rootKey IsNot Nothing Then
                    For Each i In rootKey.GetSubKeyNames
                        Dim entryKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Klucznik\" + i)
                        ' Example: a subkey holding Nazwa "A", Opis "B" and Lokalizacja "C"
                        ' becomes a row A, B, C; Notatki is not shown.
                        dgvZestawienia.Rows.Add({entryKey.GetValue("Nazwa"), entryKey.GetValue("Opis"), entryKey.GetValue("Lokalizacja")})
                        entryKey.Close()
                    Next
                End If
            End Using
        End Sub

    End Class
End Namespace
