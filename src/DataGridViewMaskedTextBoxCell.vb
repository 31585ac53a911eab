Imports System
Imports System.Windows.Forms

''' <summary>DataGridViewMaskedTextBoxCell is a dataGridCell
''' maked by MaskedTextBox as EditType. It is differenct 
''' better the cell in DataGridView windows Forms in windows Vista or later.
''' It ensures to show the cell as the same as Visual Studio.</summary>
Public Class DataGridViewMaskedTextBoxCell
    Inherits DataGridViewTextBoxCell

    ''' <summary>
    ''' Defaults are no mask, the prompt hidden when the editor loses focus, an underscore as the
    ''' prompt, and literals kept in Text.
    ''' </summary>
    Public Sub New()
        Me.Mask = ""
        Me.HidePromptOnLeave = True
        Me.PromptChar = "_"c
        Me.TextMaskFormat = MaskFormat.IncludeLiterals

        Me.Style.Format = ""
    End Sub

    ' <summary>Gets and sets mask property to DataGridMaskeTextBoxCell</summary>
    ' <return>Mask property of DataGridMaskedTextBoxCell.</return>
    Public Property Mask() As String

    Public Property HidePromptOnLeave() As Boolean

    Public Property PromptChar() As Char

    Public Property TextMaskFormat() As MaskFormat

    ' <overload>
    ' Initialize the masktextbox cell to show the underline of the masktextbox cell
    '</overload>
    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        ' Base setup runs first. The mask is then set before Text, so the value is laid into the
        ' mask. Mono's text box cell would put its own editor in the grid in place of the masked
        ' one, and Mono's grid does the base setup itself, so there the base is left out.
        If Type.GetType("Mono.Runtime") Is Nothing Then
            MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        End If
        ' If the grid's editor is not a MaskedEditingControl, none of these settings are applied.
        Dim control As MaskedEditingControl = TryCast(Me.DataGridView.EditingControl, MaskedEditingControl)

        If control IsNot Nothing Then
            control.Mask = Me.Mask
            control.HidePromptOnLeave = Me.HidePromptOnLeave
            control.PromptChar = Me.PromptChar
            control.TextMaskFormat = Me.TextMaskFormat

            ' This uses the raw Value, not initialFormattedValue. Nothing becomes an empty string.
            Dim val = Me.Value

            control.Text = If(val IsNot Nothing, val.ToString(), String.Empty)
            control.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Mono's grid parses the edited text with the bound column's converter before its
    ''' CellValidating sees it, and raises no CellParsing, so the text is handed on as the String
    ''' of ValueType, and empty text as the null value, for the grid's handlers to judge.
    ''' </summary>
    Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As ComponentModel.TypeConverter, ByVal valueTypeConverter As ComponentModel.TypeConverter) As Object
        If String.IsNullOrWhiteSpace(CStr(formattedValue)) Then
            Return cellStyle.DataSourceNullValue
        End If
        Return formattedValue
    End Function

    Public Overrides ReadOnly Property EditType() As Type
        Get
            Return GetType(MaskedEditingControl)
        End Get
    End Property

    Public Overrides ReadOnly Property ValueType() As Type
        Get
            Return GetType(String)
        End Get
    End Property

    ''' <summary>
    ''' New rows start with an empty string instead of Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property DefaultNewRowValue() As Object
        Get
            Return ""
        End Get
    End Property

    Public Overrides Function Clone() As Object
        ' The four mask settings are plain properties of this class, so each clone copies them.
        ' Without this, a cloned cell would not carry this cell's mask settings.
        Dim cell As DataGridViewMaskedTextBoxCell = CType(MyBase.Clone(), DataGridViewMaskedTextBoxCell)

        cell.Mask = Me.Mask
        cell.HidePromptOnLeave = Me.HidePromptOnLeave
        cell.PromptChar = Me.PromptChar
        cell.TextMaskFormat = Me.TextMaskFormat

        Return cell
    End Function
End Class
