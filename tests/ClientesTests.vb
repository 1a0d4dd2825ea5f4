Imports System.IO
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests drive the Dados form as a user would, by clicking its buttons and reading its text boxes
''' against a fresh database per test; parallel runs are disabled because each Start changes the
''' process-wide current directory.
''' </summary>
Public Class ClientesTests
    ''' <summary>
    ''' Makes a working folder holding a Cadastro.mdb of three clients, goes there, as the program
    ''' is started from its folder, and shows the main form.
    ''' </summary>
    Private Function Start() As Dados
        ' A random folder name gives every test its own Cadastro.mdb, so rows changed by one test
        ' never reach another.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Using con As New SqliteConnection("Data Source=" & Path.Combine(folder, "Cadastro.mdb"))
            con.Open()
            ' Three rows with codes 11 to 13; Carla's telefone is NULL so the navigation tests can
            ' check that an empty field does not end the list.
            Using cmd As New SqliteCommand("CREATE TABLE Clientes (codigo INTEGER, nome TEXT, endereco TEXT, telefone TEXT);" &
                "INSERT INTO Clientes VALUES (11, 'Ana', 'Rua A', '1111'), (12, 'Bruno', 'Rua B', '2222'), (13, 'Carla', 'Rua C', NULL)", con)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Directory.SetCurrentDirectory(folder)
        Dim form As New Dados
        form.Show()
        Return form
    End Function

    Private Shared Sub Click(ByVal form As Form, ByVal name As String)
        ' Looks the control up by Name among the form's top-level controls only; an unknown name
        ' gives Nothing, and PerformClick then throws a NullReferenceException.
        CType(form.Controls(name), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Runs act, which opens a modal window; a timer hands that window to answer, which must close
    ''' it. A window left open is closed a second later and fails the test, so that none hangs.
    ''' </summary>
    Private Shared Sub Modal(ByVal act As Action, ByVal answer As Action(Of Form))
        Dim seen As Form = Nothing
        Dim failure As Exception = Nothing
        Dim ticks As Integer
        ' A Forms timer ticks through the message loop that the modal window's ShowDialog runs, so
        ' the handler runs while act is still blocked.
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       If seen Is Nothing Then
                                           ' Only the first tick that finds a modal form records
                                           ' it and calls answer; later ticks just watch whether
                                           ' it is still visible.
                                           seen = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
                                           Try
                                               If seen IsNot Nothing Then answer(seen)
                                           Catch ex As Exception
                                               ' The exception is kept, not thrown from the Tick
                                               ' handler, so it surfaces after act has returned.
                                               failure = ex
                                           End Try
                                       ElseIf seen.Visible Then
                                           ticks += 1
                                           ' Five more ticks of 200 ms are the one second of
                                           ' grace; closing the window lets ShowDialog return so
                                           ' act can finish.
                                           If ticks = 5 Then
                                               ' If keeps an earlier failure from answer ahead of
                                               ' the timeout one.
                                               failure = If(failure, New InvalidOperationException(seen.Text & " stayed open"))
                                               seen.Close()
                                           End If
                                       End If
                                   End Sub
            timer.Start()
            act()
        End Using
        ' If act opened no modal window it returns before any tick, seen stays Nothing and the
        ' test fails here.
        Assert.NotNull(seen)
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary>Clicks the button of a message box by its text.</summary>
    Private Shared Sub Press(ByVal box As Form, ByVal text As String)
        For Each c As Control In box.Controls
            ' Buttons are matched by caption, so names such as "Yes", "No" and "OK" must be the
            ' exact visible text.
            If TypeOf c Is Button AndAlso c.Text = text Then CType(c, Button).PerformClick() : Return
        Next
        Throw New InvalidOperationException("no button " & text)
    End Sub

    Private Shared Function Shown(ByVal form As Form) As String
        ' The four fields are joined by single spaces, so an empty telefone leaves a trailing
        ' space, as in "13 Carla Rua C ".
        Return form.Controls("txtcodigo").Text & " " & form.Controls("txtnome").Text & " " &
            form.Controls("txtendereco").Text & " " & form.Controls("txttelefone").Text
    End Function

    <Fact>
    Public Sub StartShowsTheFirstClient()
        Using form As Dados = Start()
            Assert.Equal("11 Ana Rua A 1111", Shown(form))
        End Using
    End Sub

    <Fact>
    Public Sub NextStepsAndStopsAtTheLastClient()
        Using form As Dados = Start()
            Click(form, "btnproximo")
            Assert.Equal("12 Bruno Rua B 2222", Shown(form))
            ' The third step reaches Carla without a box; the fourth goes past the end and must
            ' open the message box answered with OK.
            Modal(Sub()
                      Click(form, "btnproximo")
                      ' A client with no telephone is a client still, not the end.
                      Assert.Equal("13 Carla Rua C ", Shown(form))
                      Click(form, "btnproximo")
                  End Sub, Sub(box) Press(box, "OK"))
            ' After the box, the last client is still shown.
            Assert.Equal("13 Carla Rua C ", Shown(form))
            ' The index rolled back: one step back is the next-to-last client.
            Click(form, "btnanterior")
            Assert.Equal("12 Bruno Rua B 2222", Shown(form))
        End Using
    End Sub

    <Fact>
    Public Sub PreviousStepsAndStopsAtTheFirstClient()
        Using form As Dados = Start()
            ' Stepping back from the first client must open a box too, and Ana stays shown.
            Modal(Sub() Click(form, "btnanterior"), Sub(box) Press(box, "OK"))
            Assert.Equal("11 Ana Rua A 1111", Shown(form))
            ' With rollback the index goes 0, 1, 2, 1 and shows Bruno; an index left at -1 would
            ' give 0, 1, 0 and show Ana.
            Click(form, "btnproximo")
            Click(form, "btnproximo")
            Click(form, "btnanterior")
            Assert.Equal("12 Bruno Rua B 2222", Shown(form))
        End Using
    End Sub

    <Fact>
    Public Sub AFocusedFieldDoesNotChangeAnotherClient()
        Using form As Dados = Start()
            Click(form, "btnproximo")
            ' Focus sits in Bruno's name field, so moving it away validates that field before the
            ' < click shows the previous client.
            form.ActiveControl = form.Controls("txtnome")
            ' A click on < first moves the focus there, which validates the field.
            form.ActiveControl = form.Controls("btnanterior")
            Click(form, "btnanterior")
            Assert.Equal("11 Ana Rua A 1111", Shown(form))
        End Using
    End Sub

    <Fact>
    Public Sub SairAsksAndClosesOnYesOnly()
        Using form As Dados = Start()
            ' No must leave the form open; Yes must close and dispose it.
            Modal(Sub() Click(form, "btnSair"), Sub(box) Press(box, "No"))
            Assert.True(form.Visible)
            Modal(Sub() Click(form, "btnSair"), Sub(box) Press(box, "Yes"))
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub VisualizarOpensThePreviewOfTheShownClient()
        Using form As Dados = Start()
            Click(form, "btnproximo")
            Modal(Sub() Click(form, "btnVisualizar"),
                  Sub(preview)
                      Dim page As VisualizarImprimir = CType(preview, VisualizarImprimir)
                      Assert.Equal("Visualizar - Imprimir", page.Text)
                      ' The preview's public ccodigo, cnome, cendereco and ctelefone must hold the
                      ' client shown when it opened, here Bruno.
                      Assert.Equal("12 Bruno Rua B 2222", page.ccodigo & " " & page.cnome & " " & page.cendereco & " " & page.ctelefone)
                      page.Close()
                  End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ZoomSetsThePreviewWidthAndAutoZoom()
        Using form As Dados = Start()
            Modal(Sub() Click(form, "btnVisualizar"),
                  Sub(preview)
                      ' Setting 50 must give a width of 500 with AutoZoom on.
                      CType(preview.Controls("NumericUpDown1"), NumericUpDown).Value = 50
                      Dim control As PrintPreviewControl = CType(preview.Controls("PrintPreviewControl1"), PrintPreviewControl)
                      Assert.Equal(500, control.Width)
                      Assert.True(control.AutoZoom)
                      preview.Close()
                  End Sub)
        End Using
    End Sub

    ''' <summary>Needs the printer stand-in (stubs/printer.sh): the page lands there as a PDF.</summary>
    <Fact>
    Public Sub ImprimirPrintsThePageAfterThePreview()
        ' CUPS-PDF writes each job into a per-user folder under its spool.
        Dim spool As String = "/var/spool/cups-pdf/" & Environment.UserName
        Directory.CreateDirectory(spool) ' CUPS-PDF makes it only at the first job
        ' PDFs already present are subtracted later, so only the file from this test counts.
        Dim before As String() = Directory.GetFiles(spool, "*.pdf")
        Using form As Dados = Start()
            Click(form, "btnproximo")
            Modal(Sub() Click(form, "btnVisualizar"),
                  Sub(preview)
                      Click(preview, "btnPrint")
                      preview.Close()
                  End Sub)
        End Using
        Dim printed As String() = {}
        Dim waited As Integer
        ' The spooler prints asynchronously, so the folder is polled once a second for up to 30
        ' seconds.
        Do While printed.Length = 0 AndAlso waited < 30
            Threading.Thread.Sleep(1000) : waited += 1
            printed = Directory.GetFiles(spool, "*.pdf").Except(before).ToArray()
        Loop
        Dim pdf As String = Assert.Single(printed)
        ' With "-" as output, pdftotext writes the text to standard output, which is read below;
        ' the path is quoted in case it holds spaces.
        Dim text As New Process With {.StartInfo = New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}}
        text.Start()
        Dim page As String = text.StandardOutput.ReadToEnd()
        For Each expected As String In {"Dados do Cliente", "12", "Bruno", "Rua B", "2222"}
            Assert.Contains(expected, page)
        Next
    End Sub

    <Fact>
    Public Sub SairClosesThePreviewAndKeepsTheClient()
        Using form As Dados = Start()
            Click(form, "btnproximo")
            ' btnExit must close the preview itself, so the answer does not call Close.
            Modal(Sub() Click(form, "btnVisualizar"), Sub(preview) Click(preview, "btnExit"))
            Assert.True(form.Visible)
            Assert.Equal("12 Bruno Rua B 2222", Shown(form))
        End Using
    End Sub
End Class
