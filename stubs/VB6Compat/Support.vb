' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6), which is not
' to be had here. It holds only the members that the program calls.
Imports System.Drawing
Imports System.Reflection
Imports System.Resources
Imports System.Runtime.CompilerServices

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        Private dpi As Double

        ''' <summary>The program's folder (where the calling assembly lies), with no trailing separator.</summary>
        <MethodImpl(MethodImplOptions.NoInlining)>
        Public Function GetPath() As String
            Return IO.Path.GetDirectoryName(Assembly.GetCallingAssembly().Location)
        End Function

        ''' <summary>The caller's ProjectResources string "str" &amp; ID; throws where there is none.</summary>
        <MethodImpl(MethodImplOptions.NoInlining)>
        Public Function LoadResString(ByVal ID As Integer) As String
            Dim caller As Assembly = Assembly.GetCallingAssembly()
            Dim manager As New ResourceManager(caller.GetName().Name & ".ProjectResources", caller)
            Dim text As String = manager.GetString("str" & ID)
            If text Is Nothing Then Throw New MissingManifestResourceException("str" & ID)
            Return text
        End Function

        Private Function TwipsPerPixel() As Double
            If dpi = 0 Then
                Using g As Graphics = Graphics.FromImage(New Bitmap(1, 1))
                    dpi = g.DpiX
                End Using
            End If
            Return 1440 / dpi
        End Function

        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * TwipsPerPixel()
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * TwipsPerPixel()
        End Function

        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Return X / TwipsPerPixel()
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Return Y / TwipsPerPixel()
        End Function

    End Module

    ''' <summary>A VB6 control array: members by index, and their Click and KeyPress raised with the member as sender.</summary>
    Public MustInherit Class BaseControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly members As New Dictionary(Of Short, T)

        ''' <summary>
        ''' This stub relays only Click and KeyPress, hooked as each member is added, whereas the
        ''' compatibility library's control arrays also raise the members' other control events.
        ''' </summary>
        Public Event Click As EventHandler
        Public Event KeyPress As KeyPressEventHandler

        Public Sub New(ByVal Container As IContainer)
            Container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal o As T, ByVal Index As Short)
            members(Index) = o
            AddHandler o.Click, AddressOf MemberClick
            AddHandler o.KeyPress, AddressOf MemberKeyPress
        End Sub

        Public Function GetIndex(ByVal o As T) As Short
            For Each pair As KeyValuePair(Of Short, T) In members
                If pair.Value Is o Then Return pair.Key
            Next
            Return -1
        End Function

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return members(Index)
            End Get
        End Property

        Private Sub MemberClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub

        Private Sub MemberKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            RaiseEvent KeyPress(sender, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class PanelArray
        Inherits BaseControlArray(Of Panel)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class PictureBoxArray
        Inherits BaseControlArray(Of PictureBox)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class RadioButtonArray
        Inherits BaseControlArray(Of RadioButton)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

End Namespace
