' Defines a grid column whose cell template is a masked text box cell, so its rows edit through
' the masked editing control. The template is the one store for the four mask settings, and each
' property reads and writes it. Only Mask also pushes the new value into the cells of rows already
' in the grid; the other three reach only cells created afterwards. Cloning copies all four
' settings onto the new column's template.
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms

''' <summary>DataGridViewMaskedTextColumn is a <see cref="DataGridViewColumn" /> 
''' class that wraps <see cref="MaskedTextBox" /> control.</summary>
Public Class DataGridViewMaskedTextColumn
    Inherits DataGridViewColumn

    ''' <summary>Default constructor</summary>
    Public Sub New()
        ' This template is what the four properties read and write, and what the cells of new rows
        ' are copied from.
        MyBase.New(New DataGridViewMaskedTextBoxCell())
    End Sub

    ''' <summary>Gets or sets mask</summary>
    <Category("Behavior")>
    Property Mask() As String
        Get
            Return CType(CellTemplate, DataGridViewMaskedTextBoxCell).Mask
        End Get
        Set(ByVal value As String)
            CType(CellTemplate, DataGridViewMaskedTextBoxCell).Mask = value

            ' DataGridView is Nothing while the column is not yet added to a grid, and then only
            ' the template changes.
            If DataGridView IsNot Nothing Then
                For Each eachRow As DataGridViewRow In DataGridView.Rows
                    ' Index is this column's position in each row; TryCast skips a row whose cell
                    ' there is some other cell type instead of throwing.
                    Dim dataGridViewCell As DataGridViewMaskedTextBoxCell = TryCast(eachRow.Cells(Index), DataGridViewMaskedTextBoxCell)
                    If dataGridViewCell IsNot Nothing Then
                        dataGridViewCell.Mask = value
                    End If
                Next
            End If
        End Set
    End Property

    ''' <summary>Gets or sets HidePromptOnLeave</summary>
    <Category("Behavior")>
    Property HidePromptOnLeave() As Boolean
        Get
            Return CType(CellTemplate, DataGridViewMaskedTextBoxCell).HidePromptOnLeave
        End Get
        Set(ByVal value As Boolean)
            CType(CellTemplate, DataGridViewMaskedTextBoxCell).HidePromptOnLeave = value
        End Set
    End Property

    ''' <summary>Gets or sets PromptChar</summary>
    <Category("Behavior")>
    Property PromptChar() As Char
        Get
            Return CType(CellTemplate, DataGridViewMaskedTextBoxCell).PromptChar
        End Get
        Set(ByVal value As Char)
            CType(CellTemplate, DataGridViewMaskedTextBoxCell).PromptChar = value
        End Set
    End Property

    ''' <summary>Gets or sets TextMaskFormat</summary>
    <Category("Behavior")>
    Property TextMaskFormat() As MaskFormat
        Get
            Return CType(CellTemplate, DataGridViewMaskedTextBoxCell).TextMaskFormat
        End Get
        Set(ByVal value As MaskFormat)
            CType(CellTemplate, DataGridViewMaskedTextBoxCell).TextMaskFormat = value
        End Set
    End Property

    ''' <summary>Return clone of this DataGridView column</summary>
    ''' <returns>Clone of this column.</returns>
    Public Overrides Function Clone() As Object
        Dim newColumn As DataGridViewMaskedTextColumn = CType(MyBase.Clone(), DataGridViewMaskedTextColumn)

        ' The clone belongs to no grid yet, so these setters change only its own template and
        ' touch no rows.
        newColumn.Mask = Mask
        newColumn.HidePromptOnLeave = HidePromptOnLeave
        newColumn.PromptChar = PromptChar
        newColumn.TextMaskFormat = TextMaskFormat

        Return newColumn
    End Function
End Class
