' Shows a client lookup grid filled from conCtacte and hands the chosen row's rutcte back through
' codigocte. Load calls FILTRAR, which builds the query from Tag (the client tipo) and from the
' column where the user started typing, binds the result and restyles the grid with FormatGrid. A
' printable key in the grid opens the search panel, and Enter there runs FILTRAR again with the
' trimmed text. Double-click, Enter or Escape on a row stores column 1 and closes the form, while
' F5 clears the text and reloads.
Imports System.Data.SqlClient

Public Class ayuClientes
    ''' <summary>
    ''' Grid column index captured on the first typed key. It is kept across reloads, so F5 still
    ''' filters and sorts by that column with an empty pattern, and '%%' matches every non-null
    ''' value.
    ''' </summary>
    Dim columnaBusqueda As String
    ''' <summary>
    ''' Runs after each bind. Columns are fetched by the names the query returns, and any exception
    ''' ends the remaining setup without a message.
    ''' </summary>
    Private Sub FormatGrid()
        Try
            With dgvAyuda
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToOrderColumns = True
                .AllowUserToResizeRows = False
                .AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
                .BackColor = Color.White
                .BackgroundColor = Color.Lavender
                .BorderStyle = BorderStyle.None
                .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
                .DisplayedRowCount(True)
                .Dock = System.Windows.Forms.DockStyle.Fill
                .Font = New Font("Tahoma", 8)
                .MultiSelect = False
                .ReadOnly = True
                .RowHeadersVisible = False
                .RowsDefaultCellStyle.BackColor = Color.LightSteelBlue
                .SelectionMode = DataGridViewSelectionMode.CellSelect
                .ShowEditingIcon = False
            End With

            With Me.dgvAyuda.Columns("rutcte")
                .Width = 70
                .HeaderText = "Rut"
            End With

            With Me.dgvAyuda.Columns("nomcte")
                .Width = 100
                .HeaderText = "Nombre"
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End With

            With Me.dgvAyuda.Columns("status")
                .Width = 210
                .HeaderText = "Nombre"
                .Visible = False
            End With

            With Me.dgvAyuda.Columns("digcte")
                .Width = 210
                .HeaderText = "Dv"
                .Visible = False
            End With

            With Me.dgvAyuda.Columns("RUT")
                .Width = 210
                .Visible = False
                .HeaderText = "Rut"
            End With

            ' A null status is checked first because comparing DBNull with 2 would throw.
            For Each row As DataGridViewRow In Me.dgvAyuda.Rows
                If Not IsDBNull(row.Cells("status").Value) Then
                    If row.Cells("status").Value = 2 Then
                        row.DefaultCellStyle.BackColor = Color.Red
                    End If
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ayuClientes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Tag picks the tipo filter in FILTRAR. A caller that sets nothing gets 1, meaning tipo 1
        ' or 9.
        If IsNothing(Me.Tag) Then
            Me.Tag = 1
        End If
        Me.txtBuscar.Text = ""
        FILTRAR()
    End Sub

    Private Sub dgvAyuda_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles dgvAyuda.KeyPress
        Dim columna As Integer
        Try
            ' CurrentCell is Nothing on an empty grid. The exception is caught and columna stays
            ' 0, which FILTRAR treats as no column filter.
            columna = dgvAyuda.CurrentCell.ColumnIndex
        Catch ex As Exception

        End Try

        Select Case e.KeyChar
            ' Printable ASCII only, from space to tilde. The key becomes the first search
            ' character, and the caret is placed after it so the following keys append.
            Case Chr(32) To Chr(126)
                columnaBusqueda = columna
                Me.Pn_Buscar.Visible = True
                Me.txtBuscar.Text = e.KeyChar
                Me.txtBuscar.Focus()
                Me.txtBuscar.SelectionStart = 1
            Case Else
        End Select
    End Sub

    Private Sub dgvAyuda_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvAyuda.CellDoubleClick
        Dim codigo As Integer
        Dim columnIndex As Integer = e.ColumnIndex
        Dim rowIndex As Integer = e.RowIndex
        ' A negative index means a header was clicked, so nothing is selected.
        If columnIndex >= 0 And rowIndex >= 0 Then
            ' Index 1 is rutcte in the query's column order. Dragging columns changes only their
            ' display order, not this index.
            codigo = Me.dgvAyuda.Rows(rowIndex).Cells(1).Value
            MdlVariables.codigocte = codigo.ToString
            Me.Close()
        End If
    End Sub
    Sub FILTRAR()
        Dim Cn As New SqlConnection(StrCon)
        Dim SQL As String = ""

        Try
            Cn.Open()
            ' Builds the displayed RUT as number, hyphen and check digit. For example, rutcte
            ' 12345678 and digcte 9 give 12345678-9, with RTRIM stripping the padding that CONVERT
            ' to char adds.
            SQL = "SELECT RTRIM(CONVERT(char, rutcte)) + '-'" &
                  " + RTRIM(CONVERT(char, digcte)) as RUT,"
            SQL = SQL & " rutcte,digcte, nomcte, status"
            SQL = SQL & " FROM conCtacte "
            SQL = SQL & " WHERE 1=1 "

            ' Tag 1 and Tag 2 both include tipo 9. Any other Tag adds no tipo filter.
            Select Case Me.Tag
                Case 1
                    SQL = SQL & " AND (tipo = 1 OR tipo = 9) "
                Case 2
                    SQL = SQL & "AND (tipo = 2 OR tipo = 9) "
            End Select

            ' columnaBusqueda holds the index of the grid column where typing began. With the SELECT
            ' order RUT, rutcte, digcte, nomcte, status, index 1 is rutcte and 3 is nomcte. Any other
            ' value, including Nothing before the first key, lists everything sorted by name.
            Select Case Me.columnaBusqueda

                Case 1 ''BUSCA POR RUT
                    SQL = SQL & " AND rutcte" &
                        " LIKE '%' + @buscar + '%'"
                    SQL = SQL & " ORDER BY rutcte"

                Case 3 ''BUSCA POR NOMBRE
                    SQL = SQL & " AND nomcte" &
                        " LIKE '%' + @buscar + '%'"
                    SQL = SQL & " ORDER BY nomcte"

                Case Else
                    SQL = SQL & " ORDER BY nomcte"
            End Select
            Dim Adapt As New SqlDataAdapter(SQL, Cn)
            ' The parameter is added on every run, even when the chosen branch does not use it.
            ' For a search of ana in column 3, the filter becomes nomcte LIKE '%ana%'.
            Adapt.SelectCommand.Parameters.AddWithValue("@buscar", Trim(Me.txtBuscar.Text))
            Dim ds As New DataSet

            Adapt.Fill(ds)
            Me.dgvAyuda.DataSource = ds.Tables(0)
            ' Binding regenerates the columns, and FormatGrid looks them up by name, so it runs
            ' after every bind.
            FormatGrid()
            Me.Pn_Buscar.Visible = False

            Me.dgvAyuda.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Disposing closes the connection on both success and error.
            Cn.Dispose()
        End Try
    End Sub

    Private Sub txtBuscar_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtBuscar.KeyPress
        ' Chr(13) is Enter. The panel is hidden here as well because FILTRAR skips that step when
        ' the query fails.
        If e.KeyChar = Chr(13) Then
            FILTRAR()
            Me.Pn_Buscar.Visible = False
        End If
    End Sub

    Private Sub dgvAyuda_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles dgvAyuda.KeyDown
        ' After reloading, the handler falls through to the row checks below, so the same key
        ' press can go on to them.
        If e.KeyCode = Keys.F5 Then
            Me.txtBuscar.Text = ""
            FILTRAR()
        End If

        If IsDBNull(Me.dgvAyuda.CurrentRow) Then Exit Sub
        If IsNothing(Me.dgvAyuda.CurrentRow) Then Exit Sub
        ' Escape also takes the current row, so leaving the grid by keyboard picks a client
        ' whenever a row is current.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Escape Then
            Dim row As DataGridViewRow
            row = Me.dgvAyuda.Rows(Me.dgvAyuda.CurrentRow.Index)
            ' This is the same column 1 value the double-click uses, but it is stored without
            ' first converting to Integer.
            codigocte = row.Cells(1).Value
            Me.Close()
        End If
    End Sub

    Private Sub ayuClientes_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub
End Class
