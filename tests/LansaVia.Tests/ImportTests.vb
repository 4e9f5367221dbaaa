Public Class ImportTests
    ''' <summary>A text file of profiles in the import layout (90 lines each); answers(i) is the line for statement i.</summary>
    Shared Function ImportFile(name As String, count As Integer, answers As String, Optional lines As Integer = 90) As String
        Dim text As New List(Of String)
        For p = 1 To count
            For l = 1 To lines
                Select Case l
                    Case 6 : text.Add("Last: Imp" & p)
                    Case 7 : text.Add("First: Ort")
                    Case 9 : text.Add("Category: Staff")
                    Case 10 : text.Add("Sex: M")
                    Case 11 : text.Add("Age: 41")
                    Case 12 To 86 : text.Add(answers(l - 12))
                    Case Else : text.Add("-")
                End Select
            Next
        Next
        Dim file = Path.Combine(Path.GetTempPath(), name)
        IO.File.WriteAllLines(file, text)
        Return file
    End Function

    <Fact>
    Sub ImportProfilesFromTextFile()
        Ui.Run(Sub()
                   Ui.Started()
                   Dim mdi = Global.LansaVia.My.MyProject.Forms.mdiDALDAREL
                   ' statement 1 (Activist) answered 1, the rest 2 (TRUE)
                   Dim good = ImportFile("lv-good.txt", 2, "1" & New String("2"c, 74))
                   Using a As New Answers(Answers.PickFile(good), "OK", "OK", "OK")
                       mdi.mnuImport_Click(Nothing, EventArgs.Empty)
                       a.Saw("The Number of Profiles To Import Is: 2")
                       a.Saw("Profile 2 is imported")
                   End Using
                   Assert.Equal({"41|True|29|30|0|30|30|" & "C" & New String("Y"c, 74), "41|True|29|30|0|30|30|" & "C" & New String("Y"c, 74)},
                                Ui.Rows("SELECT [Age],[Male],[Activist],[Reflector],[Theorist],[Pragmatist],[GOA],[QResponse] FROM [ProfileTable] WHERE [FirstName] = 'Ort' ;"))

                   Using a As New Answers(Answers.PickFile(ImportFile("lv-short.txt", 1, New String("2"c, 75), 89)), "OK", "OK")
                       mdi.mnuImport_Click(Nothing, EventArgs.Empty)
                       a.Saw("must be 90 per profile")
                   End Using
                   Using a As New Answers(Answers.PickFile(ImportFile("lv-bad.txt", 1, "7" & New String("2"c, 74))), "OK", "OK")
                       mdi.mnuImport_Click(Nothing, EventArgs.Empty)
                       a.Saw("The format of the import is not as expected")
                   End Using
                   ' an age too large for the record stops the import with the error, and the file is closed
                   Dim old = ImportFile("lv-age.txt", 1, New String("2"c, 75))
                   File.WriteAllText(old, File.ReadAllText(old).Replace("Age: 41", "Age: 99999"))
                   Using a As New Answers(Answers.PickFile(old), "OK", "OK", Answers.PickFile(old), "OK", "OK")
                       mdi.mnuImport_Click(Nothing, EventArgs.Empty)
                       ' and the same from the Profile Manager's import button
                       If Not modSettings.ProManActive Then mdi.mnuProfileManager_Click(Nothing, EventArgs.Empty)
                       Ui.Click(Global.LansaVia.My.MyProject.Forms.frmPro.Command2)
                       mdi.mnuProfileManager_Click(Nothing, EventArgs.Empty)
                       Assert.Equal(2, a.Seen.Where(Function(s) s.Contains("overflow")).Count())
                   End Using
                   Dim fds = Process.Start(New ProcessStartInfo("ls", "-l /proc/" & Process.GetCurrentProcess().Id & "/fd/") With {.RedirectStandardOutput = True, .UseShellExecute = False})
                   Assert.DoesNotContain("lv-age.txt", fds.StandardOutput.ReadToEnd())
                   Dim used = Ui.Rows("SELECT [FirstName] FROM [ProfileTable] ;").Count
                   Using a As New Answers(Answers.PickFile(ImportFile("lv-many.txt", 11, New String("2"c, 75))), "OK", "OK")
                       mdi.mnuImport_Click(Nothing, EventArgs.Empty)
                       a.Saw("Maximum Number of Unregistered Profiles Reached")
                   End Using
                   Assert.Equal(used, Ui.Rows("SELECT [FirstName] FROM [ProfileTable] ;").Count)
                   Global.LansaVia.My.MyProject.Forms.frmManagement.Close()
               End Sub)
    End Sub
End Class
