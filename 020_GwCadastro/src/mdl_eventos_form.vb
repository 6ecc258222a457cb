''' <summary>
''' Drag-and-drop handlers that reorder rows inside one DevExpress GridView bound to a DataTable.
''' Global_Behavior_DragOver copies the grid-computed insert type, indicator, action and cursor onto
''' the drag arguments, and Global_Behavior_DragDrop then relies on that InsertType. On drop, the
''' selected row handles are resolved to DataRows. Copies of those rows are inserted at the computed
''' position, Global_DragDropEvent is raised, and the drop position is focused and selected. Any
''' exception ends either handler without further effect.
''' </summary>
Module mdl_eventos_form

    ''' <summary>
    ''' Raised once per completed move in either insert branch, after every selected row has been
    ''' re-inserted; the module is shared, so listeners attach with AddHandler.
    ''' </summary>
    Public Event Global_DragDropEvent()

    Sub Global_Behavior_DragDrop(ByVal sender As Object,
                                ByVal e As DevExpress.Utils.DragDrop.DragDropEventArgs)

        Try
            Dim targetView = TryCast(e.Target, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim sourceView = TryCast(e.Source, DevExpress.XtraGrid.Views.Grid.GridView)

            ' Drops onto a different grid, or with no action, are ignored.
            If e.Action = DevExpress.Utils.DragDrop.DragDropActions.None OrElse targetView IsNot sourceView Then
                Return
            End If

            Dim table As DataTable = TryCast(sourceView.GridControl.DataSource, DataTable)
            ' The target row is hit-tested from the current mouse position rather than taken from
            ' the event arguments.
            Dim pt = targetView.GridControl.PointToClient(Cursor.Position)
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = targetView.CalcHitInfo(pt)
            ' The drag payload is an array of row handles; the branches below compare the target
            ' against its first and last entries.
            Dim selectedRows() As Integer = e.GetData(Of Integer())()
            Dim targeRowHandle As Integer = info.RowHandle
            ' The visual row handle is converted to an index into the DataTable, since sorting or
            ' grouping can make the two differ.
            Dim targetRowIndex As Integer = targetView.GetDataSourceRowIndex(targeRowHandle)
            Dim targetDataRowList As New List(Of DataRow)

            'Pegar registros selecionados DataRow
            For Each assetrowindex As Integer In selectedRows
                ' All DataRow references are collected before anything moves, because removing and
                ' inserting rows shifts the table indices.
                Dim assetRowIndexDT = sourceView.GetDataSourceRowIndex(assetrowindex)
                Dim assetRowDT = table.Rows(assetRowIndexDT)
                targetDataRowList.Add(assetRowDT)
            Next

            Dim newDropPosition As Integer

            Select Case e.InsertType

                Case DevExpress.Utils.DragDrop.InsertType.After

                    ' Worked example: selection ending at 1, target 3 gives 2; row 1 is removed,
                    ' then its copy is inserted at index 2. With target 0 and selection ending at
                    ' 3, the position stays 0.
                    newDropPosition = If((targetRowIndex > selectedRows(selectedRows.Length - 1)), targetRowIndex - 1, targetRowIndex)

                    ' A negative position, such as a target index of -1, skips the move entirely,
                    ' and the event is not raised.
                    If newDropPosition >= 0 Then

                        Dim count As Integer = targetDataRowList.Count - 1
                        ' Inserting at the same position, first to last when moving down and last
                        ' to first when moving up, keeps the moved rows in their original order.
                        For i As Integer = If(newDropPosition < targetRowIndex, 0, count) To If(newDropPosition < targetRowIndex, count, 0) Step If(newDropPosition < targetRowIndex, 1, -1)
                            Dim targetDataRowOriginal As DataRow = targetDataRowList(i)
                            ' A new row receives a value copy of the original. The original is
                            ' then removed, so the list keeps pointing at removed rows while the
                            ' table holds the copies.
                            Dim targetDataRowDuplicated As DataRow = table.NewRow()
                            targetDataRowDuplicated.ItemArray = targetDataRowOriginal.ItemArray
                            table.Rows.Remove(targetDataRowOriginal)
                            table.Rows.InsertAt(targetDataRowDuplicated, newDropPosition)
                        Next

                        RaiseEvent Global_DragDropEvent()

                    End If

                Case DevExpress.Utils.DragDrop.InsertType.Before

                    ' Mirror of the After case: a selection starting at 3 with target 1 gives 2,
                    ' and target 5 stays 5.
                    newDropPosition = If((targetRowIndex < selectedRows(0)), targetRowIndex + 1, targetRowIndex)

                    If newDropPosition >= 0 Then

                        Dim count As Integer = targetDataRowList.Count - 1
                        ' The loop direction is the reverse of the After branch's rule, chosen
                        ' from the same comparison against targetRowIndex, so the moved rows keep
                        ' their relative order.
                        For i As Integer = If(newDropPosition > targetRowIndex, count, 0) To If(newDropPosition > targetRowIndex, 0, count) Step If(newDropPosition > targetRowIndex, -1, 1)
                            Dim targetDataRowOriginal As DataRow = targetDataRowList(i)
                            Dim targetDataRowDuplicated As DataRow = table.NewRow()
                            targetDataRowDuplicated.ItemArray = targetDataRowOriginal.ItemArray
                            table.Rows.Remove(targetDataRowOriginal)
                            table.Rows.InsertAt(targetDataRowDuplicated, newDropPosition)
                        Next

                        RaiseEvent Global_DragDropEvent()

                    End If

                Case Else
                    ' Any other insert type moves nothing, yet the focus steps below still run
                    ' with -1.
                    newDropPosition = -1

            End Select

            'Colocar o focused row handle na posição de inserção, até porque, depois do drag cai em outro evento de select row changed.
            Dim newRowFocusedHandle As Integer = targetView.GetRowHandle(newDropPosition)
            targetView.FocusedRowHandle = newRowFocusedHandle
            'selecionar linha acabou de ser movida
            targetView.SelectRow(targetView.FocusedRowHandle)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Lets the grid compute where the drop would land for the hovered location; without copying
    ''' these values, DragDrop would see no InsertType or Action.
    ''' </summary>
    Sub Global_Behavior_DragOver(ByVal sender As Object, ByVal e As DevExpress.Utils.DragDrop.DragOverEventArgs)
        Try

            Dim xarg As DevExpress.XtraGrid.Views.Grid.DragOverGridEventArgs = DevExpress.XtraGrid.Views.Grid.DragOverGridEventArgs.GetDragOverGridEventArgs(e)

            e.InsertType = xarg.InsertType
            e.InsertIndicatorLocation = xarg.InsertIndicatorLocation

            ' An Action of None here makes DragDrop return early.
            e.Action = xarg.Action

            'Exibir mãozinha de opções validadas
            Cursor.Current = xarg.Cursor
            ' Marks the grid-computed arguments as handled once their values have been copied.
            xarg.Handled = True

        Catch ex As Exception

        End Try

    End Sub

End Module
