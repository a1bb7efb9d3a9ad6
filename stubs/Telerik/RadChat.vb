' Stand-in for Telerik.WinControls.UI.RadChat and its message types: a Windows Forms chat that lists
' the messages added to it (author, time, text or picture, with time separators) and raises
' SendMessage with what the user types in its message box, and ToolbarActionClicked from its toolbar's buttons.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports Telerik.WinControls.Localization

Namespace Telerik.WinControls.UI

    Public Class Author
        Public ReadOnly Property Avatar As Image
        Public ReadOnly Property Name As String
        Public ReadOnly Property Data As Object

        Public Sub New(ByVal Avatar As Image, ByVal Name As String, Optional ByVal Data As Object = Nothing)
            Me.Avatar = Avatar : Me.Name = Name : Me.Data = Data
        End Sub
    End Class

    Public MustInherit Class ChatMessage
        Public ReadOnly Property Author As Author
        Public ReadOnly Property TimeStamp As DateTime

        Protected Sub New(ByVal Author As Author, ByVal TimeStamp As DateTime)
            Me.Author = Author : Me.TimeStamp = TimeStamp
        End Sub
    End Class

    Public Class ChatTextMessage
        Inherits ChatMessage
        Public ReadOnly Property Message As String

        Public Sub New(ByVal Message As String, ByVal Author As Author, ByVal TimeStamp As DateTime)
            MyBase.New(Author, TimeStamp)
            Me.Message = Message
        End Sub
    End Class

    Public Class ChatMediaMessage
        Inherits ChatMessage
        Public ReadOnly Property Image As Image
        Public ReadOnly Property Size As Size

        Public Sub New(ByVal Image As Image, ByVal Size As Size, ByVal Author As Author, ByVal TimeStamp As DateTime)
            MyBase.New(Author, TimeStamp)
            Me.Image = Image : Me.Size = Size
        End Sub
    End Class

    Public Class ToolbarActionDataItem
        Public ReadOnly Property Image As Image
        Public ReadOnly Property Text As String
        Public Property UserData As Object

        Public Sub New(ByVal Image As Image, ByVal Text As String)
            Me.Image = Image : Me.Text = Text
        End Sub
    End Class

    Public Class ToolbarActionEventArgs
        Inherits EventArgs
        Public ReadOnly Property DataItem As ToolbarActionDataItem

        Public Sub New(ByVal DataItem As ToolbarActionDataItem)
            Me.DataItem = DataItem
        End Sub
    End Class

    Public Class SendMessageEventArgs
        Inherits EventArgs
        Public ReadOnly Property Message As ChatMessage

        Public Sub New(ByVal Message As ChatMessage)
            Me.Message = Message
        End Sub
    End Class

    ''' <summary>Asks whether a time separator goes before Item; by default when the gap from PreviousItem reaches the interval.</summary>
    Public Class TimeSeparatorEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As ChatItem
        Public ReadOnly Property PreviousItem As ChatItem
        Public Property ShouldAddSeparator As Boolean

        Public Sub New(ByVal Item As ChatItem, ByVal PreviousItem As ChatItem, ByVal ShouldAddSeparator As Boolean)
            Me.Item = Item : Me.PreviousItem = PreviousItem : Me.ShouldAddSeparator = ShouldAddSeparator
        End Sub
    End Class

    ''' <summary>One message shown in the chat, with whether a time separator stands before it.</summary>
    Public Class ChatItem
        Public ReadOnly Property Message As ChatMessage
        Public Property Separator As Boolean

        Public Sub New(ByVal Message As ChatMessage)
            Me.Message = Message
        End Sub
    End Class

    ''' <summary>The shown messages: adding one draws it, clearing empties the chat.</summary>
    Public Class ChatItemCollection
        Inherits Collection(Of ChatItem)
        Private ReadOnly Owner As RadChat

        Friend Sub New(ByVal Owner As RadChat)
            Me.Owner = Owner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As ChatItem)
            Dim Prev As ChatItem = If(index > 0, Me(index - 1), Nothing)
            Dim Interval = Owner.ChatElement.MessagesViewElement.TimeSeparatorInterval
            Dim e As New TimeSeparatorEventArgs(item, Prev, Prev Is Nothing OrElse item.Message.TimeStamp - Prev.Message.TimeStamp >= Interval)
            Owner.On_TimeSeparatorAdding(e)
            item.Separator = e.ShouldAddSeparator
            MyBase.InsertItem(index, item)
            Owner.Redraw()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            Owner.Redraw()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner.Redraw()
        End Sub
    End Class

    Public Class ChatMessagesView
        Public Property TimeSeparatorInterval As TimeSpan = TimeSpan.FromDays(1)
        Public ReadOnly Property Items As ChatItemCollection

        Friend Sub New(ByVal Owner As RadChat)
            Items = New ChatItemCollection(Owner)
        End Sub
    End Class

    ''' <summary>The toolbar: each action added shows as a small button beside the message box.</summary>
    Public Class ChatToolbar
        ''' <summary>
        ''' The stub stores MaxSize but never reads it, so it does not limit the toolbar's size the
        ''' way MaxSize limits a RadElement in Telerik.
        ''' </summary>
        Public Property MaxSize As Size
        Private ReadOnly Owner As RadChat

        Friend Sub New(ByVal Owner As RadChat)
            Me.Owner = Owner
        End Sub

        Public Sub AddToolbarAction(ByVal Item As ToolbarActionDataItem)
            Owner.Add_Action(Item)
        End Sub
    End Class

    Public Class ChatView
        Public ReadOnly Property MessagesViewElement As ChatMessagesView
        Public ReadOnly Property ToolbarElement As ChatToolbar

        Friend Sub New(ByVal Owner As RadChat)
            MessagesViewElement = New ChatMessagesView(Owner)
            ToolbarElement = New ChatToolbar(Owner)
        End Sub
    End Class

    Public Class RadChat
        Inherits UserControl
        Implements ISupportInitialize

        Public Event SendMessage(ByVal sender As Object, ByVal e As SendMessageEventArgs)
        Public Event TimeSeparatorAdding(ByVal sender As Object, ByVal e As TimeSeparatorEventArgs)
        Public Event ToolbarActionClicked(ByVal sender As Object, ByVal e As ToolbarActionEventArgs)

        Public ReadOnly Property ChatElement As ChatView
        ''' <summary>The user of this side of the chat: the author of what is sent from the message box.</summary>
        Public Property Author As Author
        Private ReadOnly List As New FlowLayoutPanel, Input As New TextBox, Send As New Button, Hint As New Label
        Private ReadOnly Bar As New Panel With {.Dock = DockStyle.Bottom, .Height = 46}

        Public Sub New()
            ChatElement = New ChatView(Me)
            List.Name = "Messages" : List.Dock = DockStyle.Fill : List.AutoScroll = True
            List.FlowDirection = FlowDirection.TopDown : List.WrapContents = False : List.BackColor = Color.White
            Input.Name = "Message_Text" : Input.Dock = DockStyle.Fill
            Send.Name = "Send" : Send.Dock = DockStyle.Right : Send.Width = 70
            ' The stub shows the TypeAMessage hint as a gray label above the message box that
            ' never hides, whereas Telerik shows it as null text inside the empty message box.
            Hint.Dock = DockStyle.Top : Hint.Height = 18 : Hint.ForeColor = Color.Gray
            Bar.Controls.Add(Input) : Bar.Controls.Add(Send) : Bar.Controls.Add(Hint)
            Controls.Add(List) : Controls.Add(Bar)
            Apply_Texts()
            AddHandler Send.Click, Sub() Send_Text()
            AddHandler Input.KeyDown, AddressOf Input_KeyDown
            AddHandler List.Resize, Sub() Redraw()
        End Sub

        Public Property TimeSeparatorInterval As TimeSpan
            Get
                Return ChatElement.MessagesViewElement.TimeSeparatorInterval
            End Get
            Set(ByVal value As TimeSpan)
                ChatElement.MessagesViewElement.TimeSeparatorInterval = value
            End Set
        End Property

        Public Sub AddMessage(ByVal Message As ChatMessage)
            ChatElement.MessagesViewElement.Items.Add(New ChatItem(Message))
        End Sub

        ''' <summary>A toolbar action: a button with its image left of the message box; a click raises ToolbarActionClicked with the item.</summary>
        Friend Sub Add_Action(ByVal Item As ToolbarActionDataItem)
            Dim B As New Button With {.Name = "Action", .Dock = DockStyle.Left, .Width = 30, .BackgroundImage = Item.Image, .BackgroundImageLayout = ImageLayout.Zoom, .Tag = Item}
            AddHandler B.Click, Sub() RaiseEvent ToolbarActionClicked(Me, New ToolbarActionEventArgs(Item))
            Bar.Controls.Add(B)
        End Sub

        Friend Sub On_TimeSeparatorAdding(ByVal e As TimeSeparatorEventArgs)
            RaiseEvent TimeSeparatorAdding(Me, e)
        End Sub

        ''' <summary>The typed text becomes a message of Author: it is shown, the box is emptied and SendMessage is raised.</summary>
        Private Sub Send_Text()
            Dim Text = Input.Text.Trim()
            If Text = "" Then Return
            Dim M As New ChatTextMessage(Text, Author, DateTime.Now)
            AddMessage(M)
            Input.Clear()
            RaiseEvent SendMessage(Me, New SendMessageEventArgs(M))
        End Sub

        Private Sub Input_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode <> Keys.Enter Then Return
            e.SuppressKeyPress = True
            Send_Text()
        End Sub

        ''' <summary>The program sets its provider after the chat is made, so the texts are read again on Load.</summary>
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            Apply_Texts()
            MyBase.OnLoad(e)
        End Sub

        Private Sub Apply_Texts()
            Dim P = LocalizationProvider(Of ChatLocalizationProvider).CurrentProvider
            Hint.Text = P.GetLocalizedString("TypeAMessage")
            Send.Text = P.GetLocalizedString("SendButton")
        End Sub

        ''' <summary>Draws every item: a separator line with the date and time, then the message bubble.</summary>
        Friend Sub Redraw()
            List.SuspendLayout()
            Do While List.Controls.Count > 0
                List.Controls(0).Dispose()
            Loop
            Dim W = Math.Max(List.ClientSize.Width - SystemInformation.VerticalScrollBarWidth - 8, 100)
            For Each Item In ChatElement.MessagesViewElement.Items
                If Item.Separator Then
                    List.Controls.Add(New Label With {.Text = Item.Message.TimeStamp.ToString("yyyy/MM/dd HH:mm"), .Width = W,
                                      .TextAlign = ContentAlignment.MiddleCenter, .ForeColor = Color.Gray})
                End If
                Dim M = Item.Message
                Dim Own = M.Author Is Author
                Dim Bubble As New Panel With {.BackColor = If(Own, Color.FromArgb(&HDC, &HF8, &HC6), Color.FromArgb(&HEE, &HEE, &HEE)),
                                              .Dock = If(Own, DockStyle.Right, DockStyle.Left), .Padding = New Padding(4)}
                Dim Head As New Label With {.Text = If(M.Author Is Nothing, "", M.Author.Name) & "  " & M.TimeStamp.ToString("HH:mm"),
                                            .Dock = DockStyle.Top, .Height = 16, .ForeColor = Color.DimGray}
                Dim Body As Control
                If TypeOf M Is ChatMediaMessage Then
                    Dim MM = CType(M, ChatMediaMessage)
                    Body = New PictureBox With {.Image = MM.Image, .SizeMode = PictureBoxSizeMode.Zoom, .Size = MM.Size}
                Else
                    Dim L As New Label With {.Text = CType(M, ChatTextMessage).Message, .AutoSize = False}
                    L.Size = L.GetPreferredSize(New Size(W * 7 \ 10, 0))
                    L.Width = Math.Min(L.Width, W * 7 \ 10)
                    L.Height = L.GetPreferredSize(New Size(L.Width, 0)).Height
                    Body = L
                End If
                Body.Dock = DockStyle.Fill
                Bubble.Size = New Size(Math.Max(Body.Width, 120) + 8, Body.Height + Head.Height + 8)
                Bubble.Controls.Add(Body) : Bubble.Controls.Add(Head)
                Dim Row As New Panel With {.Width = W, .Height = Bubble.Height + 4, .Tag = Item}
                Row.Controls.Add(Bubble)
                List.Controls.Add(Row)
            Next
            List.ResumeLayout()
            If List.Controls.Count > 0 Then List.ScrollControlIntoView(List.Controls(List.Controls.Count - 1))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
