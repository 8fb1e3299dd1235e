' Part of a Windows Forms window that holds shared state: seven public string values, a public
' OleDb connection, paging counters, two network-report flags and a file list. Text lines are
' added to LogList, and its DrawItem handler paints each line.
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class MainForm2
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private _components As System.ComponentModel.IContainer

    Public _valueOne As String
    Public _valueTwo As String
    Public _valueThree As String
    Public _valueFour As String
    Public _valueFive As String
    Public _valueSix As String
    Public _valueSeven As String

    'Variable para la conexión a DB
    Public _connection As OleDb.OleDbConnection

    Dim _selectedIndex As Integer = 0
    Private _pageIndex As Integer = 0
    Dim _pageCount As Integer = 0
    Dim _itemCount As Integer = 0
    Dim _pageSize As Integer = 0
    Dim _totalRecords As Integer = 0

    Private _ethernetReported As Boolean
    Private _wifiReported As Boolean
    Dim _fileList As List(Of FileInfo)

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only when disposing is True, which means an explicit Dispose
            ' call rather than finalization.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' This runs in Finally so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one line to the log list.
    ''' </summary>
    Private Sub AppendOutput(ByVal text As String)
        LogList.Items.Add(text)
    End Sub

    ''' <summary>
    ''' Draws the log's lines: OnFormLoad makes LogList OwnerDrawFixed.
    ''' </summary>
    Private Sub LogList_DrawItem(sender As Object, e As DrawItemEventArgs) Handles LogList.DrawItem
        ' DrawItem may arrive with Index -1, for example when the list is empty, and reading
        ' Items(-1) would throw.
        If e.Index < 0 Then Return
        ' The background is drawn first and the focus rectangle last, so selected lines keep their
        ' highlight around the text.
        e.DrawBackground()
        TextRenderer.DrawText(e.Graphics, LogList.Items(e.Index).ToString(), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.Left)
        e.DrawFocusRectangle()
    End Sub

End Class
