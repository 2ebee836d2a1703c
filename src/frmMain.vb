' Partial half of the main form that declares its controls and its working state, and builds the
' form in the constructor. Dispose releases the designer's component container and then the base
' form. The fields hold an OleDb connection, two independent DataSet and adapter pairs with their
' own query strings and integer counters, and a set of person-related IDs and file-name strings. A
' kernel32 file-copy function is also declared for use by the rest of the class.
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because it creates and lays out the controls that the
    ''' WithEvents fields below refer to.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the component container
        ' throws.
        Try
            ' When disposing is False, the call comes from finalization, so the managed container
            ' is not touched then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets other parts of this partial class attach event handlers to these controls
    ''' with Handles clauses.
    ''' </summary>
    Friend WithEvents picAch9 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAch10 As System.Windows.Forms.Label
    Friend WithEvents picAch10 As System.Windows.Forms.PictureBox
    Friend WithEvents lblBdateAch5 As System.Windows.Forms.Label
    Friend WithEvents lblBdateAch4 As System.Windows.Forms.Label
    Friend WithEvents lblBdateAch3 As System.Windows.Forms.Label
    Friend WithEvents lblBdateAch2 As System.Windows.Forms.Label
    Friend WithEvents lblBdateAch1 As System.Windows.Forms.Label
    Friend WithEvents lblAch1 As System.Windows.Forms.Label
    Friend WithEvents picAch1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAch2 As System.Windows.Forms.Label
    Friend WithEvents picAch2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAch3 As System.Windows.Forms.Label
    Friend WithEvents picAch3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAch4 As System.Windows.Forms.Label
    Friend WithEvents picAch4 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAch5 As System.Windows.Forms.Label
    Friend WithEvents picAch5 As System.Windows.Forms.PictureBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents wbrInternet As System.Windows.Forms.WebBrowser
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label

    Private con As New OleDb.OleDbConnection
    Private ds As New DataSet
    Private da As New OleDb.OleDbDataAdapter
    Private sql As String
    Private incDec As Integer
    Private MaxRows As Integer
    ''' <summary>
    ''' This DataSet and adapter are independent of ds and da, and each has its own query text and
    ''' counters, so filling one leaves the other's tables as they are.
    ''' </summary>
    Private dsPic As New DataSet
    Private daPic As New OleDb.OleDbDataAdapter
    Private sqlPic As String
    Private incDecPic As Integer
    Private MaxRowsPic As Integer
    Private Fname As String
    Private Lname As String
    Private BirthDate As Date
    Private Chodesh As Long
    Private FatherManId As Integer
    Private MotherManId As Integer
    Private ZugManId As Integer
    Private YeladimManId As Integer
    ''' <summary>
    ''' These ten IDs are separate fields, not an array, so any code that walks through them has to
    ''' name each one.
    ''' </summary>
    Private YeledManId1 As Integer
    Private YeledManId2 As Integer
    Private YeledManId3 As Integer
    Private YeledManId4 As Integer
    Private YeledManId5 As Integer
    Private YeledManId6 As Integer
    Private YeledManId7 As Integer
    Private YeledManId8 As Integer
    Private YeledManId9 As Integer
    Private YeledManId10 As Integer
    Private AchManId1 As Integer
    Private AchManId2 As Integer
    Private AchManId3 As Integer
    Private AchManId4 As Integer
    Private AchManId5 As Integer
    Private AchManId6 As Integer
    Private AchManId7 As Integer
    Private AchManId8 As Integer
    Private AchManId9 As Integer
    Private AchManId10 As Integer
    Private Ofd As New OpenFileDialog
    Private ShemTmuna As String
    Private SourceFile As String
    Private ShaaNow As String
    Private ShemKovetzChadash As String
    Private DestinationFile As String
    Private KovetzExtension As String

    ''' <summary>
    ''' The CopyFileA alias binds to the ANSI entry point, so the strings are marshalled as ANSI. A
    ''' nonzero bFailIfExists makes the copy fail if the destination already exists, and a result of
    ''' zero means the copy failed.
    ''' </summary>
    Public Declare Function apiCopyFile Lib "kernel32" Alias "CopyFileA" (ByVal lpExistingFileName As String, ByVal lpNewFileName As String, ByVal bFailIfExists As Integer) As Integer
End Class
