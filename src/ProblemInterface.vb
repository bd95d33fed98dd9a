' Problem Interface
Public Interface ProblemInterface
    Property Enabled() As Boolean
    Property Visible() As Boolean
    Property ResultStatusText() As String
    ReadOnly Property UsersProblemAndAnswer() As String
    ReadOnly Property CorrectProblemAndAnswer() As String
    ''' <summary>
    ''' Both answer checks are declared separately, so the interface does not define either one as
    ''' the negation of the other.
    ''' </summary>
    ReadOnly Property IsCorrectAnswer() As Boolean
    ReadOnly Property IsWrongAnswer() As Boolean

    Sub Clear()
    Sub Reset()
End Interface
