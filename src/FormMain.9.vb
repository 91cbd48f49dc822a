' Manages a data-bound list of weighing transactions. A filter limits the list to the current
' agency, storage and order. Edits and deletions are saved at once through the table adapter.
' Navigation and search move the binding source position, and UpdateWeightList keeps the counter
' label and the buttons in step with that position. Grid rows get detail tooltips, and the icon
' bar and coffee break open modal dialogs.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form


#Region "Database methods"
    Private Sub UpdateTransactions()
        Try
            ' Validate and EndEdit commit pending control input and the current row edit before
            ' the adapter writes, so the last typed value is not lost. Failures are shown through
            ' ShowMessage rather than thrown.
            Validate()
            TransactionsBindingSource.EndEdit()
            TransactionsTableAdapter.Update(DataSetMain.Transactions)
        Catch ex As Exception
            ShowMessage(ex.Message, True, 5000, True)
        End Try
    End Sub

    Private Sub SetTransactionsFilter()
        ' Single quotes in the order are doubled, so O'1 becomes O''1 and the filter expression
        ' stays valid. A Nothing order becomes an empty LIKE pattern.
        Dim newFilter As String = UtilityFunctions.AgencyFilter & " AND (Storage = " & CStr(currentStorage) & ") AND (Job LIKE '" & If(lastOrder, String.Empty).Replace("'", "''") & "')"

        ' The filter is assigned only when it changes, because each assignment re-filters the
        ' list.
        If newFilter <> TransactionsBindingSource.Filter Then TransactionsBindingSource.Filter = newFilter
    End Sub

#End Region

#Region "Weights list methods"
    Private Sub MoveNextWeight()
        TransactionsBindingSource.MoveNext()
    End Sub

    Private Sub MoveBackWeight()
        TransactionsBindingSource.MovePrevious()
    End Sub

    Private Sub DeleteInputWeight(id As Integer)
        ' Find returns -1 when no row has this ID, and then nothing is removed or saved.
        Dim pos As Integer = TransactionsBindingSource.Find("ID", id)
        If pos >= 0 Then
            ' Delete item from binding source
            TransactionsBindingSource.RemoveAt(pos)

            ' Apply data changes
            UpdateTransactions()
        End If
    End Sub

    Private Sub UpdateWeightList()
        If TransactionsBindingSource.Count > 0 Then
            BtnPrintWeight.Enabled = True
            BtnDeleteWeight.Enabled = True

            Dim txt As String = "0"

            ' Position is -1 when no row is current. The label then reads "0 di N" and print and
            ' delete are disabled. For example, position 2 of 5 rows shows "3 di 5".
            If TransactionsBindingSource.Position >= 0 Then
                txt = CStr(TransactionsBindingSource.Position + 1)

                BtnNext.Enabled = True
                BtnBack.Enabled = True
            Else
                BtnPrintWeight.Enabled = False
                BtnDeleteWeight.Enabled = False
            End If

            txt &= GlobalMessages.Translate(" di ") & CStr(TransactionsBindingSource.Count)

            LblNumWeights.Text = txt
        Else
            LblNumWeights.Text = GlobalMessages.Translate(" Lista vuota ")

            BtnNext.Enabled = False
            BtnBack.Enabled = False
            BtnPrintWeight.Enabled = False
            BtnDeleteWeight.Enabled = False
        End If
    End Sub

    Private Sub ShowDetails(row As Integer)
        ' Builds a multi-line tooltip for the info cell of the given row. HideDetails clears it
        ' again.
        Dim txt As String = GlobalMessages.Translate("Data/Ora : ") & vbTab & DataGridWeights(ColumnDateTime.Index, row).Value.ToString() & vbNewLine
        txt &= GlobalMessages.Translate("Tara :  ") & vbTab & vbTab & DataGridWeights(ColumnTare.Index, row).Value.ToString() & " kg" & vbNewLine
        txt &= GlobalMessages.Translate("Peso :  ") & vbTab & vbTab & DataGridWeights(ColumnWeight.Index, row).Value.ToString() & " kg" & vbNewLine
        txt &= GlobalMessages.Translate("P.M.U. :  ") & vbTab & vbTab & DataGridWeights(ColumnPmu.Index, row).Value.ToString() & " g" & vbNewLine

        txt &= GlobalMessages.Translate("N° Pezzi:") & vbTab & vbTab & DataGridWeights(ColumnPieces.Index, row).Value.ToString() & vbNewLine

        ' Product, category and note lines are added only when their formatted cell value is not
        ' empty.
        If DataGridWeights(ColumnProductName.Index, row).FormattedValue.ToString() <> String.Empty Then txt &= GlobalMessages.Translate("Articolo :") & vbTab & DataGridWeights(ColumnProductName.Index, row).Value.ToString() & vbNewLine
        If DataGridWeights(ColumnCategoryName.Index, row).FormattedValue.ToString() <> String.Empty Then txt &= GlobalMessages.Translate("Categoria :") & vbTab & DataGridWeights(ColumnCategoryName.Index, row).Value.ToString() & vbNewLine
        If DataGridWeights(ColumnNote.Index, row).FormattedValue.ToString() <> String.Empty Then txt &= vbNewLine & GlobalMessages.Translate("Note : ") & vbNewLine & DataGridWeights(ColumnNote.Index, row).Value.ToString() & vbNewLine

        DataGridWeights(ColumnInfo.Index, row).ToolTipText = txt
    End Sub

    Private Sub HideDetails(row As Integer)
        DataGridWeights(ColumnInfo.Index, row).ToolTipText = String.Empty
    End Sub

    Private Sub SearchInputWeight(txt As String)
        Dim done As Boolean = False
        Dim _filter As String = txt.TrimStart(" "c).ToUpper()

        If _filter <> String.Empty Then
            ' Search by position
            Dim index As Integer

            ' A number from 1 to Count selects that row by its 1-based position, so "3" sets
            ' Position to 2. Other numbers fall through to the text search.
            If IsNumeric(_filter) AndAlso Integer.TryParse(_filter, index) Then

                If index > 0 And index <= TransactionsBindingSource.Count Then
                    TransactionsBindingSource.Position = index - 1
                    done = True
                End If
            End If

            If Not done Then
                ' Takes the first grid row whose category or product starts with the upper-cased
                ' text. Its ID is then mapped to a binding source position.
                For i As Integer = 0 To DataGridWeights.RowCount - 1
                    Dim product As String = DataGridWeights(ColumnProductName.Index, i).Value.ToString().ToUpper()

                    If DataGridWeights(ColumnCategoryName.Index, i).Value.ToString().ToUpper().StartsWith(_filter) Or
                        product.StartsWith(_filter) Then

                        ' Move to position
                        index = CInt(DataGridWeights(ColumnID.Index, i).Value)
                        Dim pos As Integer = TransactionsBindingSource.Find("ID", index)

                        If pos >= 0 Then
                            TransactionsBindingSource.Position = pos

                            'Returns when a filter match occurred
                            Exit For
                        End If
                    End If
                Next
            End If
        End If
    End Sub

#End Region
    Private Sub IconBar_Click(sender As Object, e As EventArgs) Handles IconBar.Click
        Using about As New FormAbout
            about.ShowDialog()
        End Using
    End Sub

    Private Sub CoffeeTime()
        ' Works only when an operator is selected. That operator is deselected before the coffee
        ' form opens over the main form at the same size and location.
        If currentOperator.name <> GlobalMessages.Translate("<nessuno>") Then
            DeselectOperator()

            Using coffee As New FormCoffee With {
                    .Size = Size,
                    .Location = Location
                }
                coffee.ShowDialog()
            End Using
        Else
            ShowMessage(GlobalMessages.Translate("Operazione impossibile! Selezionare l'operatore..."), True, 5000, True)
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
