' Prepares a WinForms DataGridView in one of two modes: a read-only display grid or an editable
' grid whose users can add, delete and resize rows. Both routines set properties on the grid
' passed in, inside a Try, and show any exception in a message box naming the routine instead of
' passing it to the caller. The read-only setup also empties the grid and resets its fonts, so it
' belongs before the caller adds its own columns.
Option Strict On
Option Explicit On
Option Infer Off
Public Class dataUtils

    Public Sub initReadOnlyDataViewGrid(pGrd As DataGridView, Optional pscroll As Boolean = False)


        Try

            With pGrd
                .ReadOnly = True
                .AutoGenerateColumns = False
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToOrderColumns = True
                .AllowUserToResizeColumns = True
                .AllowUserToResizeRows = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .RowHeadersVisible = False
                .BorderStyle = BorderStyle.Fixed3D
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .AlternatingRowsDefaultCellStyle.BackColor = Color.Aquamarine
                ' Only vertical scrolling can be switched on here; a horizontal bar is never
                ' offered.
                If Not pscroll Then
                    .ScrollBars = Windows.Forms.ScrollBars.None
                Else
                    .ScrollBars = Windows.Forms.ScrollBars.Vertical
                End If

                ' Clearing removes any columns defined earlier, and with AutoGenerateColumns off
                ' the caller must add its columns after this call.
                .Rows.Clear()
                .Columns.Clear()
                ' Keeps the current font family but fixes it at 10 points regular for cells, row
                ' headers and rows alike.
                Dim ff As Font = New Font(.DefaultCellStyle.Font.FontFamily, 10, FontStyle.Regular)
                .DefaultCellStyle.Font = ff
                .RowHeadersDefaultCellStyle.Font = ff
                .RowsDefaultCellStyle.Font = ff

            End With

        Catch ex As Exception
            MsgBox(ex.Message _
                & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the read-only setup, this leaves existing rows, columns, fonts and
    ''' AutoGenerateColumns untouched.
    ''' </summary>
    Public Sub initCRUDDataViewGrid(pGrd As DataGridView, _
                                    Optional pVertScroll As Boolean = False, _
                                    Optional pHorizScroll As Boolean = False)


        Try

            With pGrd
                .ReadOnly = False
                .AllowUserToAddRows = True
                .AllowUserToDeleteRows = True
                .AllowUserToOrderColumns = True
                .AllowUserToResizeColumns = True
                .AllowUserToResizeRows = True
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .RowHeadersVisible = True
                .BorderStyle = BorderStyle.Fixed3D
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .AlternatingRowsDefaultCellStyle.BackColor = Color.Aquamarine
                ' With both flags False no branch runs and the grid keeps whatever ScrollBars
                ' setting it already had.
                If pVertScroll And pHorizScroll Then
                    .ScrollBars = Windows.Forms.ScrollBars.Both
                ElseIf pVertScroll Then
                    .ScrollBars = Windows.Forms.ScrollBars.Vertical
                ElseIf pHorizScroll Then
                    .ScrollBars = Windows.Forms.ScrollBars.Horizontal
                End If
            End With


        Catch ex As Exception
            MsgBox(ex.Message _
                & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

End Class
