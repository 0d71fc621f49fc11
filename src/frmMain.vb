' Declares the main window's state: string fields named for contact details, early- and late-bound
' Outlook handles, file-saving and list objects, counters, and the designer's menu, toolbar,
' status and background-worker controls.
Imports Outlook = Microsoft.Office.Interop.Outlook

<CompilerServices.DesignerGenerated()>
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' None of these contact strings has an initializer, so each is Nothing until code assigns it,
    ''' and callers must allow for that.
    ''' </summary>
    Dim fullName As String
    Dim contactName As String
    Dim company As String
    Dim jobTitle As String
    Dim businessPhone As String
    Dim businessFax As String
    Dim homePhoneNum As String
    Dim homeFax As String
    Dim webEmail As String
    Dim webSite As String
    Dim webimAddress As String
    Dim addressBusiness As String
    Dim addressHome As String
    Dim addressOthers As String
    Dim contactNumber As String

    ''' <summary>
    ''' Typed as Object, these are late-bound, so their member calls are resolved only at run time,
    ''' unlike the typed Outlook.Application and NameSpace fields below.
    ''' </summary>
    Dim outlookApp As Object
    Dim myNamespace As Object
    Dim outlookOBJ As Outlook.Application

    Dim Folder_Contacts As Outlook.MAPIFolder
    Dim OutlookNameSpace As Outlook.NameSpace
    Dim showProcess As frmProcessing
    Dim save As SaveFileDialog
    Dim sw As System.IO.StreamWriter
    Dim ILst As List(Of ListViewItem)
    Dim ctn As CTreeNode
    Dim Mapi_Folder As Outlook.MAPIFolder

    ''' <summary>
    ''' A Boolean field starts as False until set.
    ''' </summary>
    Dim errorMSG As Boolean

    Dim sb As Text.StringBuilder
    ''' <summary>
    ''' All three counters are Integers declared on one line, and each starts at 0.
    ''' </summary>
    Dim pstduplicateNumbers As Integer, numberDigitCount As Integer, filterCount As Integer
    Dim AllNumbersList As List(Of String)

    Dim frmLogIn As loginForm


    ''' <summary>
    ''' Unlike the other String fields, this one starts as an empty string rather than Nothing, so
    ''' it can be concatenated or compared before any assignment.
    ''' </summary>
    Dim source As String = ""

    ''' <summary>
    ''' Holds the designer's component container, which stays Nothing until something creates it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl5 As System.Windows.Forms.TabControl
    Friend WithEvents lblCounter As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblFiles As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStrip7 As System.Windows.Forms.ToolStrip
    Friend WithEvents lblTotalWord As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents mnuEmpty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRemoveSelected As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAddFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSelectProfile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Declaring the worker WithEvents lets methods attach to its events with Handles clauses.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnFilter As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRemoveFilter As System.Windows.Forms.ToolStripButton
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuActivate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
