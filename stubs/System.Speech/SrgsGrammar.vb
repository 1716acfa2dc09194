' Stand-in for Windows speech grammars (System.Speech.Recognition.SrgsGrammar), which Mono has
' none of: a document of rules, each rule a list of alternative phrases.
Imports System.Collections.Generic

Namespace System.Speech.Recognition.SrgsGrammar
    Public Class SrgsDocument
        Public ReadOnly Property Rules As New List(Of SrgsRule)
        Public Property Root As SrgsRule
    End Class

    Public Class SrgsRule
        Friend ReadOnly Elements As New List(Of SrgsOneOf)

        Public Sub New(id As String)
        End Sub

        Public Sub Add(element As SrgsOneOf)
            Elements.Add(element)
        End Sub
    End Class

    Public Class SrgsOneOf
        Friend ReadOnly Items As String()

        Public Sub New(ParamArray items As String())
            Me.Items = items
        End Sub
    End Class
End Namespace
