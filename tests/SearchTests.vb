''' <summary>Cerca Appuntamenti: by name or by description, future appointments only or past ones too.</summary>
Public Class SearchTests

    Private Shared Function Lines(search As CercaAppuntamenti) As List(Of String)
        ' Returns the first cell of each grid row as the result lines, skipping the placeholder
        ' row for new entries.
        Return search.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToList()
    End Function

    <Fact>
    Public Sub SearchByNameFindsFutureAppointmentsOrPastOnesToo()
        ' A start at 9:05 shows how the time is written: "ore 9:05", with the hour unpadded and
        ' the minutes in two digits.
        Dim tomorrow = Date.Today.AddDays(1).AddHours(9).AddMinutes(5)
        Using db As New TestDatabase(), dialogs As New Dialogs()
            db.AddAppointment("Rossi Mario", tomorrow, "Controllo")
            db.AddAppointment("Bruni Sara", tomorrow.AddHours(1))
            ' Setting one Description to null checks that the listing copes with a missing
            ' description.
            db.Execute("UPDATE Appointments SET Description = NULL WHERE Subject = 'Bruni Sara'")
            db.AddAppointment("Rossi Anna", Date.Today.AddDays(-3).AddHours(10), "Visita")
            db.AddAppointment("Verdi Luca", tomorrow.AddHours(2), "Visita")
            ' The apostrophe in this subject checks that a search text containing a quote still
            ' finds its row, as tried further down.
            db.AddAppointment("O'Neil Kate", tomorrow.AddHours(3), "Visita")
            Using search As New CercaAppuntamenti()
                search.Show()
                search.txtRicercaLibera.Text = "rossi"
                search.Button1.PerformClick()
                ' With CheckBox1 clear, only the future match is listed. The subject is
                ' upper-cased and followed by the date, the time and the description in brackets.
                Assert.Equal({$"ROSSI MARIO, prossimo appuntamento: {tomorrow.ToShortDateString()}, ore 9:05 (Controllo)"}, Lines(search))
                ' Checking the box adds past appointments, so the one from three days ago comes
                ' first, in date order.
                search.CheckBox1.Checked = True
                search.Button1.PerformClick()
                Assert.Equal({"ROSSI ANNA", "ROSSI MARIO"}, Lines(search).Select(Function(l) l.Split(","c)(0)))
                search.txtRicercaLibera.Text = "o'neil"
                search.Button1.PerformClick()
                Assert.StartsWith("O'NEIL KATE", Lines(search).Single())
                ' Empty text with the box clear lists every future appointment by start time
                ' (9:05, 10:05, 11:05, 12:05) and leaves out the past one.
                search.txtRicercaLibera.Text = ""
                search.CheckBox1.Checked = False
                search.Button1.PerformClick()
                Assert.Equal({"ROSSI MARIO", "BRUNI SARA", "VERDI LUCA", "O'NEIL KATE"}, Lines(search).Select(Function(l) l.Split(","c)(0)))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SearchByDescriptionFindsTheFutureAppointmentsThatMatch()
        Dim tomorrow = Date.Today.AddDays(1).AddHours(9)
        Using db As New TestDatabase(), dialogs As New Dialogs()
            db.AddAppointment("Rossi Mario", tomorrow, "Controllo annuale")
            db.AddAppointment("Verdi Luca", tomorrow.AddHours(1), "Prima visita")
            db.AddAppointment("Neri Ugo", Date.Today.AddDays(-1), "Controllo")
            ' The empty subject is turned into null so the search is checked against a row with no
            ' name.
            db.AddAppointment("", tomorrow.AddHours(2), "Controllo del nuovo paziente")
            db.Execute("UPDATE Appointments SET Subject = NULL WHERE Subject = ''")
            Using search As New CercaAppuntamenti()
                search.Show()
                search.txtRicercaDescrizione.Text = "controllo"
                search.Button2.PerformClick()
                ' Only the text from the opening bracket on is compared, because the null-subject
                ' row has no name in front of it. Matching ignores case, and yesterday's match is
                ' left out.
                Assert.Equal({"(Controllo annuale)", "(Controllo del nuovo paziente)"}, Lines(search).Select(Function(l) l.Substring(l.IndexOf("("c))))
                ' Deleting the database file makes the same search fail: the grid ends up empty
                ' and exactly one error message is shown.
                IO.File.Delete(db.Path)
                search.Button2.PerformClick()
                Assert.Empty(Lines(search))
                Assert.StartsWith("Non è stato possibile completare la ricerca.", dialogs.Messages.Single())
            End Using
        End Using
    End Sub

End Class
