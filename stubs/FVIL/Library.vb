' Stand-in for the vision library FVIL, which can't be had here: library set-up, its licence
' check, its exception and its time counter.
Namespace FVIL
    Public NotInheritable Class _SetUp
        ''' <summary>Nothing to set up: the stand-in has no native library behind it.</summary>
        Public Shared Sub InitVisionLibrary()
        End Sub

        ''' <summary>The stand-in has no licence server and refuses every key, always.</summary>
        Public Shared Function CheckLicenseKey(ByVal key As String) As Boolean
            Return False
        End Function
    End Class

    Public Class CFviException
        Inherits Exception

        Public Sub New(ByVal code As ErrorCode, ByVal func As String)
            MyBase.New(String.Format("FVIL error {0} in {1}", code, func))
            ErrorCode = code
            [Function] = func
        End Sub

        Public ReadOnly Property ErrorCode As ErrorCode
        Public ReadOnly Property [Function] As String
    End Class

    Public Class CFviTimeCounter
        Private ReadOnly m_watch As New Diagnostics.Stopwatch

        Public Sub Start()
            m_watch.Restart()
        End Sub

        ''' <summary>Milliseconds since Start.</summary>
        Public Function [Stop]() As Double
            m_watch.Stop()
            Return m_watch.Elapsed.TotalMilliseconds
        End Function
    End Class
End Namespace
