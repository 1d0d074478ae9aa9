' Stand-in for the MSCOMCTL TabStrip ActiveX control (AxMSComctlLib.AxTabStrip), which can't be had
' here: a Windows Forms TabControl that shows the tab headers, with the TabStrip's 1-based Tabs
' collection, SelectedItem, and its BeforeClick and Click events.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace AxMSComctlLib

    Public Class ITabStripEvents_BeforeClickEvent
        Public cancel As Boolean
    End Class

    Public Class AxTabStrip
        Inherits TabControl
        Implements ISupportInitialize

        Private initializing As Boolean
        Private ReadOnly tabList As TabCollection

        ''' <summary>Raised before the selected tab changes; setting cancel keeps the current tab.</summary>
        Public Event BeforeClick(ByVal sender As Object, ByVal e As ITabStripEvents_BeforeClickEvent)
        ''' <summary>Raised after another tab has become the selected one.</summary>
        Public Event ClickEvent(ByVal sender As Object, ByVal e As EventArgs)

        Public Sub New()
            tabList = New TabCollection(Me)
        End Sub

        ''' <summary>The control's stored state; accepted, though nothing in it can be read here.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property OcxState As AxHost.State

        Public ReadOnly Property Tabs As TabCollection
            Get
                Return tabList
            End Get
        End Property

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property SelectedItem As Tab
            Get
                If SelectedIndex < 0 Then Return Nothing
                Return tabList(SelectedIndex + 1)
            End Get
            Set(ByVal value As Tab)
                SelectedIndex = value.Index - 1
            End Set
        End Property

        Protected Overrides Sub OnSelecting(ByVal e As TabControlCancelEventArgs)
            MyBase.OnSelecting(e)
            If initializing OrElse e.TabPageIndex = SelectedIndex Then Return
            Dim before As New ITabStripEvents_BeforeClickEvent
            RaiseEvent BeforeClick(Me, before)
            If before.cancel Then e.Cancel = True
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not initializing Then RaiseEvent ClickEvent(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
        End Sub
    End Class

    Public Class TabCollection
        Private ReadOnly owner As AxTabStrip
        Private ReadOnly items As New List(Of Tab)

        Friend Sub New(ByVal owner As AxTabStrip)
            Me.owner = owner
        End Sub

        ''' <summary>Adds a tab at the end with the given caption; the first tab is Index 1.</summary>
        Public Function Add(Optional ByVal Index As Object = Nothing, Optional ByVal Key As Object = Nothing, Optional ByVal Caption As Object = Nothing) As Tab
            Dim page As New TabPage(If(Caption Is Nothing, "", Caption.ToString()))
            Dim t As New Tab(owner, CShort(items.Count + 1))
            items.Add(t)
            owner.TabPages.Add(page)
            Return t
        End Function

        Default Public ReadOnly Property Item(ByVal Index As Object) As Tab
            Get
                Return items(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class Tab
        Private ReadOnly owner As AxTabStrip

        Friend Sub New(ByVal owner As AxTabStrip, ByVal index As Short)
            Me.owner = owner
            Me.Index = index
        End Sub

        Public ReadOnly Property Index As Short

        Public Property Selected As Boolean
            Get
                Return owner.SelectedIndex = Index - 1
            End Get
            Set(ByVal value As Boolean)
                If value Then owner.SelectedIndex = Index - 1
            End Set
        End Property
    End Class

End Namespace
