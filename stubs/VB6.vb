' Stand-in for Microsoft.VisualBasic.Compatibility.VB6 (the VB6 upgrade library), which Mono lacks:
' the control arrays, the twips conversions and Format, with only the members the program calls.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>Controls registered under an index; Click is raised for a click on any member.</summary>
    Public Class ControlArray(Of T As Control)
        Inherits Component
        Private ReadOnly mItems As New Dictionary(Of Short, T)
        Public Event Click As EventHandler

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal o As T, ByVal index As Short)
            mItems(index) = o
            ' Only Click is forwarded. The library's control arrays also pass on the controls'
            ' other events.
            AddHandler o.Click, Sub(sender As Object, e As EventArgs) RaiseEvent Click(sender, e)
        End Sub

        Public Function GetIndex(ByVal o As T) As Short
            For Each pair As KeyValuePair(Of Short, T) In mItems
                If pair.Value Is o Then Return pair.Key
            Next
            Return -1
        End Function

        Default Public ReadOnly Property Item(ByVal index As Short) As T
            Get
                Return mItems(index)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return mItems.Count
            End Get
        End Property
    End Class

    Public Class LabelArray
        Inherits ControlArray(Of Label)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ButtonArray
        Inherits ControlArray(Of Button)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class TextBoxArray
        Inherits ControlArray(Of TextBox)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class CheckBoxArray
        Inherits ControlArray(Of CheckBox)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class RadioButtonArray
        Inherits ControlArray(Of RadioButton)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    ''' <summary>Twips at 96 dots per inch (15 twips a pixel), and VB6's Format for dates.</summary>
    Public Module Support
        ''' <summary>
        ''' Fixed here, whereas the library measures the screen's actual resolution, so results
        ''' differ from it on a display not at 96 dots per inch.
        ''' </summary>
        Private Const TwipsPerPixel As Double = 15

        Public Function TwipsToPixelsX(ByVal x As Double) As Double
            Return x / TwipsPerPixel
        End Function

        Public Function TwipsToPixelsY(ByVal y As Double) As Double
            Return y / TwipsPerPixel
        End Function

        Public Function PixelsToTwipsX(ByVal x As Double) As Double
            Return x * TwipsPerPixel
        End Function

        Public Function PixelsToTwipsY(ByVal y As Double) As Double
            Return y * TwipsPerPixel
        End Function

        ''' <summary>VB6 date styles: mm is the month unless it follows an hour, hh is 0-23, nn minutes.</summary>
        Public Function Format(ByVal expression As Object, Optional ByVal style As String = "") As String
            If Not TypeOf expression Is Date Then Return Strings.Format(expression, style)
            Dim net As New System.Text.StringBuilder
            Dim afterHour As Boolean
            Dim i As Integer = 0
            While i < style.Length
                Dim c As Char = Char.ToLower(style(i))
                Dim n As Integer = 1
                While i + n < style.Length AndAlso Char.ToLower(style(i + n)) = c
                    n += 1
                End While
                Dim run As String = New String(c, n)
                Select Case c
                    Case "m"c
                        net.Append(If(afterHour, run, run.ToUpper()))
                        afterHour = False
                    Case "h"c
                        net.Append(run.ToUpper())
                        afterHour = True
                    Case "n"c
                        net.Append(New String("m"c, n))
                        afterHour = False
                    Case "y"c, "d"c, "s"c
                        net.Append(run)
                        afterHour = False
                    Case Else
                        ' Any other letter, such as those of AM/PM, is copied as literal text,
                        ' whereas VB6's Format treats AM/PM as a token.
                        net.Append("'"c).Append(style, i, n).Append("'"c)
                End Select
                i += n
            End While
            Return CDate(expression).ToString(net.ToString())
        End Function
    End Module

End Namespace
