' Serves as the in-cell editor for the masked text box cell. The grid hands it the hosting grid
' and row index through the interface properties, and the cell's setup then copies the mask
' settings and value into it. While editing, each text change flags the value as changed and marks
' the grid's current cell dirty. When committing, the grid reads the formatted value back, which
' is the box's Text unless no edit position has been filled.
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.ComponentModel

''' <summary>MaskedEditingControl is for masked control as a editing control in DateGridMaskedTextBoxCell
''' and in DataGridMaskedTextColumn. It inherits MaskedTextbox and implements IDataGridViewEditngControl.
''' It ensure to show the masked control with the underline like datagridview in Visual studio.</summary>
Public Class MaskedEditingControl
    Inherits MaskedTextBox
    Implements IDataGridViewEditingControl

    ''' <summary>
    ''' Set by the grid through EditingControlDataGridView; while it is Nothing, OnTextChanged skips
    ''' notifying any grid.
    ''' </summary>
    Private dataGrid As DataGridView
    ''' <summary>
    ''' Set to True by every text change, including text assigned in code, and cleared only through
    ''' EditingControlValueChanged.
    ''' </summary>
    Private valueChanged As Boolean
    Private rowIndexNum As Integer

    ''' <summary>Default constructro</summary>
    Public Sub New()
        ' With no border, the box fits the cell's bounds like the grid's own text editor.
        Me.BorderStyle = BorderStyle.None
    End Sub

    Public Property EditingControlFormattedValue() As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            Return Me.Text
        End Get
        Set(ByVal value As Object)
            Me.Text = If(value IsNot Nothing, value.ToString(), String.Empty)
        End Set
    End Property

    Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object _
                                                Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        ' Under Mono Text keeps the literals when nothing is typed ("    -  -" for 0000-00-00),
        ' where .NET gives an empty string, so an empty box gives an empty string here.
        If Me.MaskedTextProvider.AssignedEditPositionCount = 0 Then
            Return String.Empty
        End If
        ' Once any edit position is filled the whole Text is returned, so one typed digit in a
        ' date mask still comes back with its literals when TextMaskFormat includes them.
        Return Me.Text
    End Function

    Public Sub ApplyCellStyleToEditingControl(ByVal cellStyle As DataGridViewCellStyle) _
                                        Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        ' Only font and colors are taken from the style; alignment and padding are left as the box
        ' has them.
        Me.Font = cellStyle.Font
        Me.ForeColor = cellStyle.ForeColor
        Me.BackColor = cellStyle.BackColor
    End Sub

    Public Property EditingControlRowIndex() As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return rowIndexNum
        End Get
        Set(ByVal value As Integer)
            rowIndexNum = value
        End Set
    End Property

    Public Function EditingControlWantsInputKey(ByVal keyData As Keys, ByVal dataGridViewWantsInputKey As Boolean) _
                                        As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey

        ' Masking with KeyCode drops the modifiers, so Shift+Home counts as Home and stays in the
        ' box to extend the selection.
        Select Case keyData And Keys.KeyCode
            Case Keys.Left, Keys.Right, Keys.Home, Keys.[End], Keys.[Delete]
                Return True
            Case Else
                ' Any other key stays in the box only when the grid does not want it, so keys the
                ' grid claims, such as Tab, move between cells.
                Return Not dataGridViewWantsInputKey
        End Select
    End Function

    Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) _
                                        Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
        If selectAll Then
            Me.SelectAll()
        End If
    End Sub

    Public ReadOnly Property RepositionEditingControlOnValueChange() As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            Return False
        End Get
    End Property

    Public Property EditingControlDataGridView() As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return dataGrid
        End Get
        Set(ByVal value As DataGridView)
            dataGrid = value
        End Set
    End Property

    Public Property EditingControlValueChanged() As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return valueChanged
        End Get
        Set(ByVal value As Boolean)
            valueChanged = value
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor() As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            Return Cursors.IBeam
        End Get
    End Property

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        ' Marking the current cell dirty tells the grid it holds an uncommitted edit, so the text
        ' is parsed and stored when the cell is left.
        valueChanged = True
        If Me.dataGrid IsNot Nothing Then
            Me.dataGrid.NotifyCurrentCellDirty(True)
        End If
    End Sub
End Class
