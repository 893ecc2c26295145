' Replacement for the VB6 compatibility library's fixed-length string, which is not to be had
' here: a string of fixed length whose Value is padded with spaces or cut to that length when it
' is set, as a VB6 "String * n" is. 002's Module2 passes Value as a buffer for a registry call.
Namespace Microsoft.VisualBasic.Compatibility.VB6
    Public Class FixedLengthString
        Private ReadOnly m_Length As Integer
        Private m_Value As String

        Public Sub New(ByVal MaxChars As Integer)
            m_Length = MaxChars
            m_Value = New String(" "c, MaxChars)
        End Sub

        Public Property Value() As String
            Get
                Return m_Value
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = ""
                If value.Length >= m_Length Then
                    m_Value = value.Substring(0, m_Length)
                Else
                    m_Value = value.PadRight(m_Length)
                End If
            End Set
        End Property
    End Class
End Namespace
