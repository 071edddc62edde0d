' Stand-in for SpeechLib, the Windows speech API's interop types, which this machine lacks. It holds
' only the members that Form_sr uses. Its microphone is the program's standard input: while
' dictation is active, each line read is a phrase heard, raised as Hypothesis and then Recognition
' on the thread that created the context. A blank line is noise: Hypothesis, then FalseRecognition.

Public Enum SpeechRuleState
    SGDSInactive = 0
    SGDSActive = 1
End Enum

Public Enum SpeechRecognitionType
    SRTStandard = 0
End Enum

Public Interface ISpeechPhraseInfo
    Function GetText() As String
End Interface

Public Interface ISpeechRecoResult
    ReadOnly Property PhraseInfo() As ISpeechPhraseInfo
End Interface

Public Interface ISpeechRecoGrammar
    Sub DictationLoad()
    Sub DictationSetState(ByVal State As SpeechRuleState)
End Interface

Public Class SpVoice
End Class

Public Class SpSharedRecoContext
    Public Event Hypothesis(ByVal StreamNumber As Integer, ByVal StreamPosition As Object, ByVal Result As ISpeechRecoResult)
    Public Event Recognition(ByVal StreamNumber As Integer, ByVal StreamPosition As Object, ByVal RecognitionType As SpeechRecognitionType, ByVal Result As ISpeechRecoResult)
    Public Event FalseRecognition(ByVal StreamNumber As Integer, ByVal StreamPosition As Object, ByVal Result As ISpeechRecoResult)

    ' Without a message loop (no context on the creating thread) the events come on the pool.
    Private ReadOnly Creator As SynchronizationContext = If(SynchronizationContext.Current, New SynchronizationContext())
    Private ReadOnly Listening As New ManualResetEvent(False)
    Private Microphone As Thread

    Public Function CreateGrammar(Optional ByVal GrammarId As Object = 0) As ISpeechRecoGrammar
        Return New DictationGrammar(Me)
    End Function

    Friend Sub SetListening(ByVal Active As Boolean)
        If Not Active Then
            Listening.Reset()
            Return
        End If
        Listening.Set()
        If Microphone Is Nothing Then
            Microphone = New Thread(AddressOf Listen)
            Microphone.IsBackground = True
            Microphone.Start()
        End If
    End Sub

    ' A line read while dictation is off is not heard; the end of input is the end of the microphone.
    Private Sub Listen()
        Do
            Listening.WaitOne()
            Dim Line As String = Console.In.ReadLine()
            If Line Is Nothing Then Exit Do
            If Listening.WaitOne(0) Then Creator.Post(AddressOf Hear, New Phrase(Line))
        Loop
    End Sub

    Private Sub Hear(ByVal Heard As Object)
        RaiseEvent Hypothesis(1, 0, Heard)
        If CType(Heard, ISpeechPhraseInfo).GetText().Trim() = "" Then
            RaiseEvent FalseRecognition(1, 0, Heard)
        Else
            RaiseEvent Recognition(1, 0, SpeechRecognitionType.SRTStandard, Heard)
        End If
    End Sub

    Private Class DictationGrammar
        Implements ISpeechRecoGrammar
        Private ReadOnly Context As SpSharedRecoContext

        Public Sub New(ByVal Context As SpSharedRecoContext)
            Me.Context = Context
        End Sub

        ' Nothing to load here: every line heard is a phrase.
        Public Sub DictationLoad() Implements ISpeechRecoGrammar.DictationLoad
        End Sub

        Public Sub DictationSetState(ByVal State As SpeechRuleState) Implements ISpeechRecoGrammar.DictationSetState
            Context.SetListening(State = SpeechRuleState.SGDSActive)
        End Sub
    End Class

    Private Class Phrase
        Implements ISpeechRecoResult, ISpeechPhraseInfo
        Private ReadOnly Text As String

        Public Sub New(ByVal Text As String)
            Me.Text = Text
        End Sub

        Public ReadOnly Property PhraseInfo() As ISpeechPhraseInfo Implements ISpeechRecoResult.PhraseInfo
            Get
                Return Me
            End Get
        End Property

        Public Function GetText() As String Implements ISpeechPhraseInfo.GetText
            Return Text
        End Function
    End Class
End Class
