Imports System.IO
Public Class csv

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click

        Dim myStream As Stream = Nothing
        Dim openFileDialog1 As New OpenFileDialog()

        openFileDialog1.InitialDirectory = loader.startuppath
        openFileDialog1.Filter = "csv files (*.csv)|*.csv"
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                myStream = openFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                End If
            Catch Ex As Exception
                MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
            Finally
                ' Check this again, since we need to make sure we didn't throw an exception on open.
                If (myStream IsNot Nothing) Then
                    myStream.Close()
                End If
            End Try
        End If

        ReadCSVFileToArray("seznam", openFileDialog1.FileName)

    End Sub

    Sub ReadCSVFileToArray(kam As String, fileinput As String)

        Dim rows As Long
        Dim columns As Long
        Dim rowscount As Integer
        Dim colscount As Integer
        Dim CSV_array(,) As String = New String(1, 1) {}

        If System.IO.File.Exists(fileinput) Then

            Dim Lines() As String = IO.File.ReadAllLines(fileinput) ' the file's lines, whatever their line ends
            Dim Strings() As String

            rows = UBound(Lines)

            Strings = Lines(0).Split(";")
            ' The first line fixes the width for every row; a row with fewer fields leaves the
            ' rest empty. Four fields give columns = 3.
            columns = UBound(Strings)
            ReDim CSV_array(rows, columns)

            Dim row() As String

            For rowscount = 0 To rows
                Strings = Lines(rowscount).Split(";")
                For colscount = 0 To columns
                    If colscount <= UBound(Strings) Then CSV_array(rowscount, colscount) = Strings(colscount)
                Next
            Next

            DataGridView1.ColumnCount = columns

            DataGridView1.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable

            For rowscount = 0 To rows
                ' Shows fields 1 onward and skips field 0, one field to each grid column.
                row = Enumerable.Range(1, CInt(columns)).Select(Function(c) CSV_array(rowscount, c)).ToArray()
                DataGridView1.Rows.Add(row)
                For colscount = 0 To columns

                Next

            Next

        End If

    End Sub

End Class
