' Runs a calculator form that builds the number being typed as text in s, shows it in tb1, and has
' a Microsoft Agent character speak each key and each result. Binary operators go through op: the
' first press since equals or clear saves the display in s1 and the operator in o1. Later presses
' fold the pending operation in through equalto1, so a chain is evaluated left to right, and
' equalto finishes it and resets the press count. Unary keys read tb1, compute with System.Math
' and write the result back to tb1 and s, while memory keys keep their own value in mv with tb2 as
' its indicator. Every routine uses On Error Resume Next, so a failing statement, such as a Speak
' call when no character loaded, is skipped and the next one runs.
Imports System.Math
Public Class Form1
    Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
	End Sub

    ''' <summary>
    ''' Entry point that runs the message loop on a new Form1 until it closes.
    ''' </summary>
    Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    Public WithEvents ac As AgentObjects.Agent
    Public Char1 As AgentObjects.IAgentCtlCharacter
    ''' <summary>
    ''' Character ID used both to load the character and to look it up in ac.Characters afterwards.
    ''' </summary>
    Public Charid As String = "naukar"
    Dim Characs As String
    Dim chload As Boolean
    ''' <summary>
    ''' Digits of the operand being typed; cleared after each operator, equals and memory action so
    ''' the next digit starts a fresh number.
    ''' </summary>
    Public s = ""
    ''' <summary>
    ''' Left operand and running result; holds display text until Val converts it when an operation
    ''' is applied.
    ''' </summary>
    Public s1 As Object
    ''' <summary>
    ''' Most recent operator passed to op; equalto applies this one.
    ''' </summary>
    Public o As Object
    ''' <summary>
    ''' Operator still waiting for its right operand; equalto1 applies it and then replaces it with
    ''' o.
    ''' </summary>
    Public o1 As Object
    ''' <summary>
    ''' Memory value, kept as text and converted with Val when added to.
    ''' </summary>
    Public mv As Object
    ''' <summary>
    ''' Operator presses since the last equals or clear: 1 starts a chain, 2 or more folds the
    ''' pending operation first.
    ''' </summary>
    Public c = 0
    ''' <summary>
    ''' Set to 1 by agentload and to 0 when the checkbox hides the character; it starts as Nothing,
    ''' which compares equal to 0 under late binding.
    ''' </summary>
    Dim agentShown As Object
    Public fo2 As New Form2
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        agentload()
    End Sub

    Private Sub Form1_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        On Error Resume Next
    End Sub
    Public Function agentload()
        On Error Resume Next
        ' A new Agent object is made on every call, so showing the character again from the
        ' checkbox reconnects and reloads it.
        ac = New AgentObjects.AgentClass
        ac.Connected = True
        'Load Character
        ac.Characters.Load(Charid, Characs)
        'Set Character Global Variable
        Char1 = ac.Characters(Charid)
        'Set Balloon charecteristics
        ac.Characters(Charid).Balloon.FontSize = 14
        ac.Characters(Charid).Balloon.Style = 18415631
        chload = True
        ' Places the character 10 pixels inside the top left corner of Panel1, in screen
        ' coordinates.
        Char1.MoveTo(Panel1.RectangleToScreen(Panel1.DisplayRectangle).Left + 10, Panel1.RectangleToScreen(Panel1.DisplayRectangle).Top + 10)
        Char1.Show()
        ' agentShown = 1 marks the agent as shown. CheckBox1 reads this flag to toggle the agent.
        agentShown = 1
    End Function

    ''' <summary>
    ''' Example for 2 + 3 * 4 =: at + c is 1, so s1 = "2" and o1 = "+"; at * c is 2, so equalto1
    ''' gives 5 and sets o1 to "*"; equals then applies o ("*") to give 20.
    ''' </summary>
    Public Function op(ByVal ops)
        On Error Resume Next
        o = ops
        c += 1
        If c = 1 Then
            If o = "+" Then
                s1 = tb1.Text
                o1 = o
                s = ""
            ElseIf o = "-" Then
                s1 = tb1.Text
                o1 = o
                s = ""
            ElseIf o = "*" Then
                s1 = tb1.Text
                o1 = o
                s = ""
            ElseIf o = "/" Then
                s1 = tb1.Text
                o1 = o
                s = ""
            ElseIf o = "mod" Then
                s1 = tb1.Text
                o1 = o
                s = ""
            ElseIf o = "pow" Then
                ' Only pow stores a number here; the other operators store text, and all of them
                ' pass through Val when applied.
                s1 = Val(tb1.Text)
                o1 = o
                s = ""
            End If
        Else
            ' c keeps climbing past 1 and only equalto or clear resets it, so every later operator
            ' in the chain takes this branch.
            equalto1()
        End If
    End Function
    ''' <summary>
    ''' Uses o, not o1; after a chain equalto1 has already set o1 to o, so both agree, and when no
    ''' operator was pressed yet o matches none and the display becomes the result.
    ''' </summary>
    Function equalto()
        On Error Resume Next
        If o = "+" Then
            s1 = Val(s1) + Val(s)
        ElseIf o = "-" Then
            s1 = Val(s1) - Val(s)
        ElseIf o = "*" Then
            s1 = Val(s1) * Val(s)
        ElseIf o = "/" Then
            ' Val returns Double, so dividing by zero gives Infinity (or NaN for 0/0) instead of
            ' raising an error.
            s1 = Val(s1) / Val(s)
        ElseIf o = "mod" Then
            s1 = Val(s1) Mod Val(s)
        ElseIf o = "pow" Then
            s1 = Val(s1) ^ Val(s)
        Else
            s1 = tb1.Text
        End If
        tb1.Text = s1
        s = ""
        ' Resetting c makes the next operator start a new chain from the displayed result.
        c = 0
        ' The leading speed tag sets the Agent speaking rate before it reads out the result.
        Char1.Speak("\Spd=90\" + tb1.Text)
    End Function
    Function equalto1()
        On Error Resume Next
        If o1 = "+" Then
            s1 = Val(s1) + Val(s)
        ElseIf o1 = "-" Then
            s1 = Val(s1) - Val(s)
        ElseIf o1 = "*" Then
            s1 = Val(s1) * Val(s)
        ElseIf o1 = "/" Then
            s1 = Val(s1) / Val(s)
        ElseIf o1 = "mod" Then
            s1 = Val(s1) Mod Val(s)
        ElseIf o1 = "pow" Then
            s1 = Val(s1) ^ Val(s)
        End If
        ' The operator just pressed becomes the pending one, so the next operand is combined with
        ' it.
        o1 = o
        tb1.Text = s1
        s = ""
        Char1.Speak("\Spd=90\" + tb1.Text)
    End Function
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        ' Appends the digit to the operand text and shows it; Button2 through Button10 do the same
        ' for their own digits.
        s += "1"
        tb1.Text = s
        Char1.Speak("1")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        On Error Resume Next
        s += "2"
        tb1.Text = s
        Char1.Speak("2")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        On Error Resume Next
        s += "3"
        tb1.Text = s
        Char1.Speak("3")

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        On Error Resume Next
        s += "4"
        tb1.Text = s
        Char1.Speak("4")
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        On Error Resume Next
        s += "5"
        tb1.Text = s
        Char1.Speak("5")
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        On Error Resume Next
        s += "6"
        tb1.Text = s
        Char1.Speak("6")
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        On Error Resume Next
        s += "7"
        tb1.Text = s
        Char1.Speak("7")
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        On Error Resume Next
        s += "8"
        tb1.Text = s
        Char1.Speak("8")
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        On Error Resume Next
        s += "9"
        tb1.Text = s
        Char1.Speak("9")
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        On Error Resume Next
        s += "0"
        tb1.Text = s
        Char1.Speak("0")
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        On Error Resume Next
        ' Speaks the operator name before op runs, so any chained result spoken by equalto1
        ' follows it.
        Char1.Speak("Plus")
        op("+")
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        On Error Resume Next
        Char1.Speak("Minus")
        op("-")
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        On Error Resume Next
        Char1.Speak("Multiply By")
        op("*")
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        On Error Resume Next
        Char1.Speak("Divide By")
        op("/")
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        On Error Resume Next
        Char1.Speak("Modulus")
        op("mod")
    End Sub
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        On Error Resume Next
        ' With no operand started, the point begins a "0." entry so the display never starts with
        ' a bare point.
        If s <> "" Then
            s += "."
        Else : s = "0."
        End If
        tb1.Text = s
        Char1.Speak("Point")
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        On Error Resume Next
        Char1.Speak("Equal To")
        equalto()
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        On Error Resume Next
        If Not tb1.Text = "" Then
            ' Flips the sign of whatever is displayed, including a result, and copies it into s so
            ' later digits extend the signed number.
            If tb1.Text(0) = "-" Then
                s = tb1.Text.Substring(1)
                tb1.Text = s
            Else
                s = "-" & tb1.Text
                tb1.Text = s
            End If
        End If
        Char1.Speak("Change Sign")
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        On Error Resume Next
        ' o and o1 are kept; because c returns to 0, the next operator press overwrites o1 anyway.
        s = ""
        s1 = ""
        c = 0
        Char1.Speak("Clear Value")
        tb1.Text = 0
    End Sub



    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        On Error Resume Next
        mv = tb1.Text
        ' tb2 shows "M" as the sign that a memory value exists.
        tb2.Text = "M"
        s = ""

        Char1.Speak("Memory Stored")
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        On Error Resume Next
        s = ""
        ' Before any store mv is Nothing, which compares equal to an empty string, so recall shows
        ' the message too.
        If mv = "" Or mv = "0" Then
            tb1.Text = "No Memory Value"
        Else : tb1.Text = mv
        End If
        Char1.Speak("Memory Recalled")
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        On Error Resume Next
        mv = ""
        tb2.Text = ""

        Char1.Speak("Memory Cleared")
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        On Error Resume Next
        ' Adds the number on the display to memory.
        mv = Val(mv) + Val(tb1.Text)
        mv = Str(mv)
        s = ""

        Char1.Speak("Add in Memory")
    End Sub

    
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        On Error Resume Next
        Char1.Speak("Change to Integer")
        s = tb1.Text
        ' Math.Round rounds a midpoint to the even neighbour by default, so 2.5 gives 2 and 3.5
        ' gives 4.
        tb1.Text = Math.Round(Val(s))
        s = tb1.Text
        Char1.Speak("\Spd=90\" + tb1.Text)
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        On Error Resume Next
        Char1.Speak("Change to Lesser Integer")
        s = tb1.Text
        ' Rounds toward negative infinity, so -2.5 gives -3.
        tb1.Text = Math.Floor(Val(s))
        s = tb1.Text
        Char1.Speak("\Spd=90\" + tb1.Text)
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        On Error Resume Next
        Char1.Speak("Change to Higher Integer")
        s = tb1.Text
        ' Rounds toward positive infinity, so -2.5 gives -2.
        tb1.Text = Math.Ceiling(Val(s))
        s = tb1.Text
        Char1.Speak("\Spd=90\" + tb1.Text)
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        On Error Resume Next
        Char1.Speak("Square")
        s = tb1.Text
        ' Multiplying the two strings converts them to numbers under late binding, so "3" gives 9.
        tb1.Text = Val(s * s)
        s = tb1.Text
        Char1.Speak("\Spd=90\" + tb1.Text)
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        On Error Resume Next
        Char1.Speak("Square Root")
        s = tb1.Text
        ' A negative input gives NaN, which is what the display then shows.
        tb1.Text = Math.Sqrt(Val(s))
        s = tb1.Text
        Char1.Speak("\Spd=90\" + tb1.Text)
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        On Error Resume Next
        Char1.Speak("Cube")
        s = tb1.Text
        tb1.Text = Val(s * s * s)
        s = tb1.Text
        Char1.Speak("\Spd=90\" + tb1.Text)

    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        On Error Resume Next
        Char1.Speak("power To")
        op("pow")

    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        On Error Resume Next
        Char1.Speak("Cos Sign")
        s = tb1.Text
        ' Cos, Sin and Tan take the display value as radians.
        tb1.Text = Math.Cos(Val(s))
        s = tb1.Text
        Char1.Speak("\Spd=90\" + tb1.Text)
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        On Error Resume Next
        Char1.Speak("Log Sign")
        s = tb1.Text
        ' Natural logarithm; 0 gives negative infinity and a negative value gives NaN.
        tb1.Text = Math.Log(Val(s))
        s = tb1.Text
        Char1.Speak("\Spd=90\" + tb1.Text)
    End Sub

    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        On Error Resume Next
        Char1.Speak("Sin Sign")
        s = tb1.Text
        tb1.Text = Math.Sin(Val(s))
        s = tb1.Text
        Char1.Speak("\Spd=90\" + tb1.Text)
    End Sub

    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        On Error Resume Next
        Char1.Speak("Tan Sign")
        s = tb1.Text
        tb1.Text = Math.Tan(Val(s))
        s = tb1.Text
        Char1.Speak("\Spd=90\" + tb1.Text)
    End Sub

    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        On Error Resume Next
        Char1.Speak("Pi Value")
        tb1.Text = Math.PI
        s = tb1.Text
        Char1.Speak("\Spd=90\" + tb1.Text)
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        On Error Resume Next
        s = tb1.Text
        ' On an empty display the length is 0 and Substring throws; execution resumes at the next
        ' line and s stays empty.
        s = s.substring(0, s.length - 1)
        Char1.Speak("Delete")
        tb1.Text = s
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        On Error Resume Next
        ' Each change of the checkbox flips between reloading the character and hiding it, based
        ' on agentShown rather than on the checkbox state.
        If agentShown = 0 Then
            agentload()
        Else
            Char1.Stop()
            Char1.Hide()
            agentShown = 0
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        On Error Resume Next
        ' Opens Form2 modally, blocking this form until it closes; the same Form2 instance is
        ' reused on each click.
        fo2.ShowDialog()
    End Sub
End Class
