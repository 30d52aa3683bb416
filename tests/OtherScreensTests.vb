''' <summary>Collega Database, Custom Report and Su iPlanning, from the Impostazioni page.</summary>
Public Class OtherScreensTests

    Public Sub New()
        My.Settings.Reset()
    End Sub

    ''' <summary>Chooses a file in Mono's own file dialog.</summary>
    Private Shared Sub Choose(dialogs As Dialogs, file As String)
        ' Registers a handler for Mono's file dialog form, found by its form name. The handler
        ' types the path into the editable combo box and presses Open.
        dialogs.OnForm("DialogForm",
            Sub(form)
                form.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                form.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub CollegaDatabaseAndCustomReportKeepTheChosenFiles()
        Using db As New TestDatabase(), dialogs As New Dialogs()
            ' A minimal report file is written next to the database so the chooser has a real file
            ' to pick. It is deleted once the window is closed.
            Dim report = IO.Path.ChangeExtension(db.Path, ".repx")
            IO.File.WriteAllText(report, "<report/>")
            Using main As New Form1()
                main.Show()
                Dialogs.Pump(300)
                ' Each handler is registered before the button that opens its dialog is clicked,
                ' so the dialog is answered as soon as it is shown.
                Choose(dialogs, db.Path)
                main.BarButtonItem6.PerformClick()
                Choose(dialogs, report)
                main.BarButtonItem14.PerformClick()
            End Using
            IO.File.Delete(report)
            ' Choosing the database rewrites the connection string with the ACE OLEDB provider and
            ' the chosen path.
            Assert.Equal("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & db.Path, My.Settings.iPlanningDBConnectionString)
            Assert.Equal(report, My.Settings.CustomReportPath)
            ' Two messages are expected, one for each file chosen.
            Assert.Equal(2, dialogs.Messages.Count)
        End Using
    End Sub

    <Fact>
    Public Sub SuIPlanningShowsTheVersionOfTheEvaluationCopy()
        Using db As New TestDatabase(), dialogs As New Dialogs()
            Using main As New Form1()
                main.Show()
                Dialogs.Pump(300)
                Dim shown As String() = Nothing
                ' The handler copies the three labels and closes the window, so the click that
                ' opens it can return.
                dialogs.OnForm(Of Credit)(
                    Sub(credit)
                        shown = {credit.lblNome.Text, credit.lblLicenza.Text, credit.lblSupporto.Text}
                        credit.Close()
                    End Sub)
                main.BarButtonItem1.PerformClick()
                ' The expected version is read from Form1's assembly, so it follows the build
                ' under test.
                Assert.Equal({"iPlanning v." & GetType(Form1).Assembly.GetName().Version.ToString(), "Versione di valutazione",
                              "Supporto tecnico: " & InfoLicenza.EmailSupport}, shown)
            End Using
        End Using
    End Sub

End Class
