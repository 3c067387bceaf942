' Stand-in for the Microsoft Agent control. The Agent server, a Windows program that draws the
' character and speaks, can't be had here, so nothing is drawn or heard: each thing a character
' is told to do is written as one line to standard output, so a run shows what it did.

Public Interface Agent
    Property Connected As Boolean
    ReadOnly Property Characters As AgentCtlCharacters
End Interface

Public Class AgentClass
    Implements Agent

    Private ReadOnly loaded As New AgentCtlCharacters

    Public Property Connected As Boolean Implements Agent.Connected

    Public ReadOnly Property Characters As AgentCtlCharacters Implements Agent.Characters
        Get
            Return loaded
        End Get
    End Property
End Class

Public Class AgentCtlCharacters
    Private ReadOnly byId As New Dictionary(Of String, IAgentCtlCharacter)

    Public Sub Load(ByVal characterId As String, ByVal loadKey As Object)
        byId(characterId) = New AgentCtlCharacter(characterId)
    End Sub

    Default Public ReadOnly Property Item(ByVal characterId As String) As IAgentCtlCharacter
        Get
            Return byId(characterId)
        End Get
    End Property
End Class

Public Class AgentCtlBalloon
    Public Property FontSize As Integer
    Public Property Style As Integer
End Class

Public Interface IAgentCtlCharacter
    ReadOnly Property Balloon As AgentCtlBalloon
    Sub MoveTo(ByVal x As Short, ByVal y As Short)
    Sub Show()
    Sub Speak(ByVal text As String)
    Sub [Stop]()
    Sub Hide()
End Interface

Public Class AgentCtlCharacter
    Implements IAgentCtlCharacter

    Private ReadOnly id As String
    Private ReadOnly characterBalloon As New AgentCtlBalloon

    Public Sub New(ByVal characterId As String)
        id = characterId
    End Sub

    Public ReadOnly Property Balloon As AgentCtlBalloon Implements IAgentCtlCharacter.Balloon
        Get
            Return characterBalloon
        End Get
    End Property

    Public Sub MoveTo(ByVal x As Short, ByVal y As Short) Implements IAgentCtlCharacter.MoveTo
        Tell("MoveTo " & x & ", " & y)
    End Sub

    Public Sub Show() Implements IAgentCtlCharacter.Show
        Tell("Show")
    End Sub

    Public Sub Speak(ByVal text As String) Implements IAgentCtlCharacter.Speak
        Tell("Speak " & text)
    End Sub

    Public Sub [Stop]() Implements IAgentCtlCharacter.Stop
        Tell("Stop")
    End Sub

    Public Sub Hide() Implements IAgentCtlCharacter.Hide
        Tell("Hide")
    End Sub

    Private Sub Tell(ByVal what As String)
        Console.WriteLine(id & ": " & what)
    End Sub
End Class
