' Searches the Appointments table for typed text and lists one formatted line per match in the
' grid. Button1 matches the Subject column and Button2 matches the Description column, and both
' can optionally include past appointments. Both handlers pick a SQL template, read rows through
' SharedClass.GetReaderFromDB and map each row into a Clienti before formatting it. Closing resets
' the boxes, checkbox, grid and cached client.
Imports System.ComponentModel
Imports System.Data.OleDb

Public Class CercaAppuntamenti

    Private _itemCliente As Clienti

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Clearing first stops results from earlier searches piling up in the grid.
        DataGridView1.Rows.Clear()
        Dim Reader As OleDbDataReader
        ' String.Format fills {0}, and Date() is the database's current date, so this variant
        ' drops appointments from earlier days.
        Dim sqlStringNoPassati As String = "SELECT * From Appointments Where [Subject] LIKE '%{0}%' And [StartDate]>Date() ORDER BY [StartDate]"
        Dim sqlStringWithPassati As String = "SELECT * From Appointments Where [Subject] LIKE '%{0}%'  ORDER BY [StartDate]"
        Dim sqlString As String = ""

        Try
            ' Checked means past appointments are included. Unchecked uses the future-only query.
            If CheckBox1.Checked Then
                sqlString = sqlStringWithPassati
            Else
                sqlString = sqlStringNoPassati
            End If
            ' Doubling single quotes stops a typed apostrophe from ending the SQL literal, so
            ' O'Brien becomes O''Brien. Percent and underscore characters are not escaped, so they
            ' still act as LIKE wildcards.
            Reader = SharedClass.GetReaderFromDB(String.Format(sqlString, txtRicercaLibera.Text.Replace("'", "''")))

            While Reader.Read
                Dim Cliente As New Clienti

                With Cliente
                    .Nominativo = Reader.Item("Subject").ToString
                    .GiornoAppuntamento = Reader.Item("StartDate")
                    .DescrizioneAppuntamento = Reader.Item("Description").ToString
                End With

                ' Each grid row is one string made of the upper-cased subject, the short date,
                ' OrarioInizio as Clienti supplies it, and the description in parentheses.
                Dim itemClienteALista = $"{Cliente.Nominativo.ToUpper()}, prossimo appuntamento: {Cliente.GiornoAppuntamento.ToShortDateString()}, ore {Cliente.OrarioInizio} ({Cliente.DescrizioneAppuntamento})"

                DataGridView1.Rows.Add(itemClienteALista)

            End While
            Reader.Close()
        Catch ex As Exception
            ' Any failure while querying or reading shows its message, and rows already added stay
            ' in the grid.
            MsgBox("Non è stato possibile completare la ricerca. Dettaglio errore: " & ex.Message, vbCritical, InfoLicenza.SoftwareName)
        End Try
    End Sub

    Private Sub CercaAppuntamenti_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        _itemCliente = Nothing
        txtRicercaLibera.Text = ""
        txtRicercaDescrizione.Text = ""
        CheckBox1.Checked = False
        DataGridView1.Rows.Clear()
    End Sub

    Private Sub CercaAppuntamenti_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Focusing the subject box lets the user start typing at once.
        txtRicercaLibera.Select()
    End Sub


    ''' <summary>
    ''' Follows the same flow as Button1_Click, but matches the text against Description instead of
    ''' Subject and lists identical lines.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        DataGridView1.Rows.Clear()
        Dim Reader As OleDbDataReader
        Dim sqlStringNoPassati As String = "SELECT * From Appointments Where [Description] LIKE '%{0}%' And [StartDate]>Date() ORDER BY [StartDate]"
        Dim sqlStringWithPassati As String = "SELECT * From Appointments Where [Description] LIKE '%{0}%'  ORDER BY [StartDate]"
        Dim sqlString As String = ""

        Try
            If CheckBox1.Checked Then
                sqlString = sqlStringWithPassati
            Else
                sqlString = sqlStringNoPassati
            End If
            Reader = SharedClass.GetReaderFromDB(String.Format(sqlString, txtRicercaDescrizione.Text.Replace("'", "''")))

            While Reader.Read
                Dim Cliente As New Clienti

                With Cliente
                    .Nominativo = Reader.Item("Subject").ToString
                    .GiornoAppuntamento = Reader.Item("StartDate")
                    .DescrizioneAppuntamento = Reader.Item("Description").ToString
                End With

                Dim itemClienteALista = $"{Cliente.Nominativo.ToUpper()}, prossimo appuntamento: {Cliente.GiornoAppuntamento.ToShortDateString()}, ore {Cliente.OrarioInizio} ({Cliente.DescrizioneAppuntamento})"

                DataGridView1.Rows.Add(itemClienteALista)

            End While
            Reader.Close()
        Catch ex As Exception
            MsgBox("Non è stato possibile completare la ricerca. Dettaglio errore: " & ex.Message, vbCritical, InfoLicenza.SoftwareName)
        End Try
    End Sub
End Class
