' Loads every row of the Clientes table from an Access file in the working directory into a
' DataSet and shows one client at a time in four text boxes. The shared index registro picks the
' row, and detalhes copies that row into the boxes. Stepping past either end throws, and the catch
' undoes the step. A button opens another form as a dialog and passes it the values on screen.
Imports System.IO
Imports System.Data.OleDb

Public Class Dados
    Dim registro As Integer
    Dim str As String = Directory.GetCurrentDirectory & "\Cadastro.mdb"
    Dim con As New OleDbConnection("provider=microsoft.jet.oledb.4.0;data source='" & str & "'")
    Dim cmd As New OleDbCommand("Select * from Clientes", con)
    Dim da As New OleDbDataAdapter(cmd)
    Dim ds As New DataSet

    Private Sub Dados_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        da.Fill(ds, "Clientes")
        ' Because the mode is Never, edits in the boxes are not written back. The bindings first
        ' show row 0, which matches registro's default of 0.
        txtnome.DataBindings.Add("text", ds.Tables("Clientes").DefaultView, "nome", False, DataSourceUpdateMode.Never)
        txtcodigo.DataBindings.Add("text", ds.Tables("Clientes").DefaultView, "codigo", False, DataSourceUpdateMode.Never)
        txtendereco.DataBindings.Add("text", ds.Tables("Clientes").DefaultView, "endereco", False, DataSourceUpdateMode.Never)
        txttelefone.DataBindings.Add("text", ds.Tables("Clientes").DefaultView, "telefone", False, DataSourceUpdateMode.Never)
    End Sub

    Private Sub btnproximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnproximo.Click
        Try
            ' With 3 rows and registro at 2, registro becomes 3. Rows(3) then throws inside
            ' detalhes, and the catch sets registro back to 2.
            registro = registro + 1
            detalhes()
        Catch ex As Exception
            registro = registro - 1
            MsgBox("Último registro")
        End Try
    End Sub

    Private Sub btnanterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnanterior.Click
        Try
            registro = registro - 1
            detalhes()
        Catch ex As Exception
            registro = registro + 1
            MessageBox.Show("primeiro registro")
        End Try
    End Sub

    Private Sub detalhes()
        ' An out-of-range index throws here, before any box changes. The buttons treat that
        ' exception as reaching the end of the data.
        txtnome.Text = ds.Tables("Clientes").Rows(registro).Item("nome").ToString()
        txtcodigo.Text = ds.Tables("Clientes").Rows(registro).Item("codigo").ToString()
        txtendereco.Text = ds.Tables("Clientes").Rows(registro).Item("endereco").ToString()
        txttelefone.Text = ds.Tables("Clientes").Rows(registro).Item("telefone").ToString()
    End Sub


    Private Sub btnVisualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisualizar.Click
        Dim novoform As New VisualizarImprimir

        ' The values are read from the boxes, so any typed edits go to the new form too.
        novoform.cnome = txtnome.Text
        novoform.ccodigo = txtcodigo.Text
        novoform.cendereco = txtendereco.Text
        novoform.ctelefone = txttelefone.Text
        novoform.ShowDialog()
    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click

        If MsgBox("Desseja encerrar ?", vbYesNo) = vbYes Then
            Me.Close()

        End If

    End Sub
End Class
