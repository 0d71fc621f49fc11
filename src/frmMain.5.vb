' Declares the form's fields: check boxes named after contact fields, the group boxes, tab, panel
' and table layout that hold them, a timer and a background worker, plus three delegate types
' whose parameters are a target object and contact or list data.
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods in other parts of this partial class attach to each control's events
    ''' with Handles clauses.
    ''' </summary>
    Private WithEvents chkOther As System.Windows.Forms.CheckBox
    Private WithEvents chkHome As System.Windows.Forms.CheckBox
    Private WithEvents chkBusiness As System.Windows.Forms.CheckBox
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents chkJobtitle As System.Windows.Forms.CheckBox
    Private WithEvents chkCompany As System.Windows.Forms.CheckBox
    Private WithEvents groupBox4 As System.Windows.Forms.GroupBox
    Private WithEvents chkFullName As System.Windows.Forms.CheckBox
    Private WithEvents chkFirstName As System.Windows.Forms.CheckBox
    Private WithEvents checkBox5 As System.Windows.Forms.CheckBox
    Private WithEvents chkLastName As System.Windows.Forms.CheckBox
    Private WithEvents chkMiddleName As System.Windows.Forms.CheckBox
    Private WithEvents groupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents chkIm As System.Windows.Forms.CheckBox
    Private WithEvents chkWeb As System.Windows.Forms.CheckBox
    Private WithEvents chkEmail As System.Windows.Forms.CheckBox
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents chkHomeFax As System.Windows.Forms.CheckBox
    Private WithEvents chkHomePhone As System.Windows.Forms.CheckBox
    Private WithEvents chkBsnsFax As System.Windows.Forms.CheckBox
    Private WithEvents chkAllPhone As System.Windows.Forms.CheckBox
    Private WithEvents chkBsnsPhone As System.Windows.Forms.CheckBox
    Private WithEvents tabControl1 As System.Windows.Forms.TabControl
    Private WithEvents tabPage2 As System.Windows.Forms.TabPage
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Private WithEvents timer1 As System.Windows.Forms.Timer
    Private WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' A BackgroundWorker runs its DoWork handler on a thread-pool thread, so code there must not
    ''' touch form controls directly.
    ''' </summary>
    Private WithEvents profilethread As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Takes a target as Object followed by fourteen strings, so arguments bind purely by position
    ''' and must follow this exact parameter order.
    ''' </summary>
    Public Delegate Sub AddItem(lst As Object, fullName As String, company As String, jobtitle As String, businessPhone As String, businessFax As String, homePhoneNum As String, homeFax As String, webEmail As String, webSite As String, imAddress As String, addressBusiness As String, homeAddress As String, othersAddress As String, proFile As String)
    ''' <summary>
    ''' Both list delegates type every parameter as Object, so a matching method must cast them to
    ''' concrete types itself.
    ''' </summary>
    Public Delegate Sub AddItemlist(lst As Object, list As Object)
    Public Delegate Sub addPstLst(lstView As Object, lst As Object)
End Class
