''' <summary>
''' Counts of the pupil's correct, incorrect and skipped answers.
''' </summary>
Public Class UserStatsControl

    Private mCorrect As Integer
    Private mIncorrect As Integer
    Private mSkipped As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Public Sub IncrementCorrect()
        mCorrect += 1
        CorrectCountLabel.Text = CStr(mCorrect)
    End Sub

    Public Sub IncrementIncorrect()
        mIncorrect += 1
        IncorrectCountLabel.Text = CStr(mIncorrect)
    End Sub

    Public Sub IncrementSkipped()
        mSkipped += 1
        SkippedCountLabel.Text = CStr(mSkipped)
    End Sub

    Public Sub ClearCounts()
        mCorrect = 0
        mIncorrect = 0
        mSkipped = 0
        CorrectCountLabel.Text = "0"
        IncorrectCountLabel.Text = "0"
        SkippedCountLabel.Text = "0"
    End Sub

End Class
