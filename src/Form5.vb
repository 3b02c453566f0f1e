' Shows battery charge and discharge cycles from the database table TabelleZyklen in a grid,
' filtered by the toolbar combo box. Choosing a filter sets strSQL, and Load_DataGrid then rebinds
' the grid to the query result. Format_Grid then formats each row in place. It picks an icon, and
' it colours a row blue when a chart file for that cycle exists on disk. The cell-change handler
' stores the current row's id in DataGridView1.Tag. A double-click on a blue row passes that id
' and the file path to a new Form3.
Imports System.Data.OleDb
Imports System.IO
Public Class Form5

    ''' <summary>
    ''' Query text shared between the combo handler, which writes it, and Load_DataGrid, which runs
    ''' it; the order of its SELECT columns fixes every column index used below.
    ''' </summary>
    Dim strSQL As String
    Private Sub Load_DataGrid()
        Me.Cursor = Cursors.WaitCursor
        Dim oleConnektion As New OleDbConnection(ConnString)
        Dim oleDataAdapter As New OleDbDataAdapter(strSQL, oleConnektion)
        Dim oleDataset As New DataSet
        Try
            ' The image column is added before binding, so it becomes column 0 and the bound
            ' columns shift by one: 1 = id, 2 = BattID, 5 = Wh, 10 = Kosten, 11 = Modus.
            DataGridView1.Columns.Clear()
            DataGridView1.DataSource = Nothing
            DataGridView1.Rows.Clear()
            Dim ImgColumn As New DataGridViewImageColumn
            ImgColumn.HeaderText = "Icon"
            ImgColumn.Name = "ImgCol"
            DataGridView1.Columns.Add(ImgColumn)
            oleConnektion.Open()
            ' "Artikel" is only the name given to the filled DataTable, and DataMember below must
            ' match it.
            oleDataAdapter.Fill(oleDataset, "Artikel")
            oleConnektion.Close()
            DataGridView1.DataSource = oleDataset
            DataGridView1.DataMember = "Artikel"
            ' Hides id, BattID and Modus, whose values Format_Grid and the double-click handler
            ' still read from the cells.
            DataGridView1.Columns(1).Visible = False
            DataGridView1.Columns(2).Visible = False
            DataGridView1.Columns(0).Width = 18
            DataGridView1.Columns(11).Visible = False
            Format_Grid()
            ToolStripLabel1.Text = "Datensätze: " & DataGridView1.RowCount
        Catch ex As Exception
            ' On failure the grid is left with just the image column, and the record count label
            ' keeps its old text.
            oleConnektion.Close()
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Form5_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Moving from no selection to index 0 raises SelectedIndexChanged, whose case 0 leaves the
        ' grid empty, so no query runs when the form opens.
        ToolStripComboBox1.SelectedIndex = 0
    End Sub
    Private Sub Format_Grid()
        Me.Cursor = Cursors.WaitCursor
        Dim i As Integer
        Dim intMode As Byte
        Dim strFile As String
        ' Rewrites cell values in place, turning numbers into formatted strings, so running it
        ' again works on text rather than database numbers.
        For i = 0 To DataGridView1.Rows.Count - 1
            'Zahlenformat
            DataGridView1.Rows.Item(i).Cells(5).Value = FormatOne(DataGridView1.Rows.Item(i).Cells(5).Value)
            'Batteriemodus
            If DataGridView1.Rows.Item(i).Cells(11).Value = "B" Then
                intMode = 0
                'Batteriebetrieb
                Dim Kosten As Double
                Kosten = DataGridView1.Rows.Item(i).Cells(10).Value
                ' Cost is forced negative for battery mode, e.g. 0.35 becomes -0.35 and is shown
                ' with two decimals; a value that is already negative stays unchanged.
                If Kosten > 0 Then Kosten = Kosten * -1
                DataGridView1.Rows.Item(i).Cells(10).Value = FormatTwo(Kosten)
            Else
                intMode = 1
                'Laden: Batterieüberwachung ausgeschaltet
                DataGridView1.Rows.Item(i).Cells(10).Value = FormatTwo(DataGridView1.Rows.Item(i).Cells(10).Value)
            End If
            'Ladekurve auf Platte vorhanden
            strFile = Application.StartupPath & "\Charts\" & DataGridView1.Rows(i).Cells(2).Value & "\" & DataGridView1.Rows(i).Cells(1).Value & ".albatt"
            ' Example: BattID 3 and id 42 give StartupPath\Charts\3\42.albatt, the same path the
            ' double-click handler builds.
            If File.Exists(strFile) Then
                Dim n As Byte
                For n = 0 To DataGridView1.Columns.Count - 1
                    DataGridView1.Rows(i).Cells(n).Style.ForeColor = Color.Blue
                Next
                intMode = 2
            End If
            'Icon einfügen
            DataGridView1.Rows.Item(i).Cells("ImgCol").Value = ImageList1.Images(intMode)
        Next
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.F2 Then
        End If
    End Sub
    'Wert links finden
    Private Sub DataGridView1_CurrentCellChanged(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellChanged
        Dim intRowIndex As Integer
        Try
            ' With no current cell, Y is -1 and Rows(-1) throws; the exception is swallowed and
            ' Tag keeps the previous row's id.
            intRowIndex = DataGridView1.CurrentCellAddress.Y
            DataGridView1.Tag = DataGridView1.Rows(intRowIndex).Cells(1).Value
        Catch ex As Exception
            'nix anzeigen, keine Aktion tätigen
        End Try
    End Sub
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Dim strFile As String
        Dim intRowIndex As Integer
        intRowIndex = DataGridView1.CurrentCellAddress.Y
        'Prüfen, ob Datei vorhanden ist
        strFile = Application.StartupPath & "\Charts\" & DataGridView1.Rows(intRowIndex).Cells(2).Value & "\" & DataGridView1.Rows(intRowIndex).Cells(1).Value & ".albatt"
        ' The blue colour set in Format_Grid stands in for the file check, so a file created after
        ' formatting is not detected until the grid is reformatted.
        If DataGridView1.Rows(intRowIndex).Cells(1).Style.ForeColor = Color.Blue Then
            'Anzeige aufrufen
            Dim f3 As New Form3
            f3.Show_details(Me.DataGridView1.Tag, strFile)
            f3.Show()
        End If
    End Sub
    Private Sub ToolStripComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        ' Cases 1 to 3 all keep only rows with mAh > 0 and sort by id, newest first; 2 and 3 also
        ' filter on Modus 'B' or 'N'.
        Select Case ToolStripComboBox1.SelectedIndex
            Case 0
                DataGridView1.DataSource = Nothing
                DataGridView1.Rows.Clear()
                ToolStripLabel1.Text = "Datensätze: 0"
                Exit Sub
            Case 1
                strSQL = "SELECT id, BattID, Datum, mAh, Wh, Sek As Sekunden, StartFuell, BattFuell AS EndBatt, BattFuell-StartFuell AS BattDiff, Kosten, Modus FROM TabelleZyklen WHERE mAh > 0 ORDER BY id DESC"
            Case 2
                strSQL = "SELECT id, BattID, Datum, mAh, Wh, Sek As Sekunden, StartFuell, BattFuell AS EndBatt, BattFuell-StartFuell AS BattDiff, Kosten, Modus FROM TabelleZyklen WHERE Modus='B' AND mAh > 0  ORDER BY id DESC"
            Case 3
                strSQL = "SELECT id, BattID, Datum, mAh, Wh, Sek As Sekunden, StartFuell, BattFuell AS EndBatt, BattFuell-StartFuell AS BattDiff, Kosten, Modus FROM TabelleZyklen WHERE Modus='N' AND mAh > 0  ORDER BY id DESC"
        End Select
        Load_DataGrid()
    End Sub
    Private Sub DataGridView1_Sorted(sender As Object, e As EventArgs) Handles DataGridView1.Sorted
        ' Formatting and colouring are reapplied after the user sorts a column.
        Format_Grid()
    End Sub
End Class
