''' <summary>
''' Fills a five-column pin table from the tICRPin array when the form loads, once a PN
''' configuration file and a USB device have both been selected. If either is missing, the error
''' handler is called and the form closes with a Cancel result.
''' </summary>
Public Class frmPin

    Private Sub frmPin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim sMsg As String = ""
        Dim i As Integer = 0

        If bSelectPNDone = False Then
            sMsg = "Please select PN configration file firstly. "
            GoTo errHandle
        End If
        If bSelectPortDone = False Then
            MsgBox("Click Menu{USB Device} to select USB device firstly.", MsgBoxStyle.Information)
            GoTo errHandle
        End If


        DataGridView.Rows.Clear()
        ' tICRPin is read from index 1, so UBound gives the row count; for example, UBound 12
        ' gives rows 0 to 11 for entries 1 to 12.
        DataGridView.RowCount = UBound(tICRPin)
        DataGridView.RowHeadersVisible = False
        DataGridView.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridView.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridView.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridView.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridView.Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridView.Rows.Item(0).Height = 50
        DataGridView.AllowUserToAddRows = False
        With DataGridView
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        End With

        For i = 0 To UBound(tICRPin) - 1

            DataGridView.Rows.Item(i).Height = 30

            ' Row i shows entry i+1, so the number column starts at 1.
            DataGridView.Rows.Item(i).Cells(0).Value = i + 1
            DataGridView.Rows.Item(i).Cells(1).Value = tICRPin(i + 1).sPinName
            ' The check is case-insensitive, and future-use pins leave their three motherboard
            ' columns blank.
            If LCase(tICRPin(i + 1).sPinName) <> "future use" Then
                DataGridView.Rows.Item(i).Cells(2).Value = tICRPin(i + 1).sMotherBoardPinIdex
                DataGridView.Rows.Item(i).Cells(3).Value = tICRPin(i + 1).sMotherBoardPinName
                DataGridView.Rows.Item(i).Cells(4).Value = tICRPin(i + 1).sMotherBoardDesc
            End If
        Next
        Exit Sub
errHandle:
        Sub_ErrHandler(sMsg, Err, "Load ICR Pin", True, 0)
        ' A caller that opened this form with ShowDialog sees Cancel.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
        Exit Sub
    End Sub
End Class
