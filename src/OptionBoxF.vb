''' <summary>
''' Setup fills in the message and button texts, and each button click stores its matching
''' DialogResultCustom value in Result and then closes the form, so the caller reads Result once the
''' form has closed.
''' </summary>
Public Class OptionBoxF
    Public Enum DialogResultCustom
        Option1
        Option2
        Option3
        None
    End Enum
    ''' <summary>
    ''' Stays None if the form is closed by any means other than the three buttons.
    ''' </summary>
    Public Property Result As DialogResultCustom = DialogResultCustom.None

    Public Sub Setup(message As String, option1 As String, option2 As String, Optional option3 As String = Nothing)
        LblMessage.Text = message
        BTNOption1.Text = option1
        BTNOption2.Text = option2
        ' Only Nothing hides the third button; an empty string still shows it, blank.
        If option3 IsNot Nothing Then
            BTNOption3.Text = option3
            BTNOption3.Visible = True
        Else
            BTNOption3.Visible = False
        End If
    End Sub

    Private Sub btnOption1_Click(sender As Object, e As EventArgs) Handles BTNOption1.Click
        Result = DialogResultCustom.Option1
        Me.Close()
    End Sub

    Private Sub btnOption2_Click(sender As Object, e As EventArgs) Handles BTNOption2.Click
        Result = DialogResultCustom.Option2
        Me.Close()
    End Sub

    Private Sub btnOption3_Click(sender As Object, e As EventArgs) Handles BTNOption3.Click
        Result = DialogResultCustom.Option3
        Me.Close()
    End Sub

    Private Sub OptionBoxF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centres the form on the primary screen's working area: a working height of 1000 and a
        ' form height of 200 give Top 400.
        Dim workingarea = Screen.PrimaryScreen.WorkingArea
        Me.Top = CInt(workingarea.Height / 2 - Me.Height / 2)
        Me.Left = CInt(workingarea.Width / 2 - Me.Width / 2)
    End Sub

End Class
