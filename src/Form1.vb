Option Strict Off
Option Explicit On 


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field initializers run in declaration order right after MyBase.New. So FileType already
    ''' holds DAT and MyPath already holds the startup folder before InitializeComponent creates any
    ''' control, and any handler fired during setup sees these defaults.
    ''' </summary>
    Private FileType As FileTypes = FileTypes.DAT
    ''' <summary>
    ''' Starts paired with the DAT default of FileType, so change these two together.
    ''' </summary>
    Private FileExt As String = ".dat"
    Private NextFile As Boolean = True
    ''' <summary>
    ''' StartupPath has no trailing separator, so the backslash is added here so that a file name
    ''' can be appended directly.
    ''' </summary>
    Private MyPath As String = Application.StartupPath & "\"

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Field initializers such as MyPath run after MyBase.New and before InitializeComponent. The
    ''' WithEvents controls below stay Nothing until InitializeComponent returns.
    ''' </summary>
    Public Sub New()
        ' MyBase.New must be the first statement of a Visual Basic constructor; it builds the Form
        ' base so that InitializeComponent can set form properties and add child controls to its
        ' Controls collection.
        MyBase.New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' When disposing is False the call comes from the finalizer, so managed objects such as
    ''' components must not be touched then.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer created no container, so this check guards
        ' against a null reference.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container disposes each component that was added to it; child controls
            ' are not in it and are disposed by the base Form through its Controls collection
            ' instead.
            components.Dispose()
        End If
        ' The base class is disposed last so that it releases the form's window handle after the
        ' owned components are gone.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Holds designer-created components that are not child controls. The form disposes them only
    ''' through Dispose above.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields. Assigning another control to a field
    ''' moves its handlers to the new control.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' lvFiles is a ListView; when its CheckBoxes property is on, checked items and selected items
    ''' are separate collections (CheckedItems and SelectedItems), so code acting on the list must
    ''' read the one that matches the user's action.
    ''' </summary>
    Friend WithEvents lvFiles As System.Windows.Forms.ListView
    ''' <summary>
    ''' chkFieldN, radioFN_M and txtFN_M form a grid of five numbered groups (N from 1 to 5), each
    ''' with one check box, six radio button and text box pairs (M from 1 to 6) and one chkAdvanceN.
    ''' The fields are declared out of order, for example txtF1_5 far below radioF1_5, but
    ''' declaration order has no effect on layout or tab order, which come from the properties set
    ''' in InitializeComponent.
    ''' </summary>
    Friend WithEvents chkField1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' RadioButtons that share a parent container uncheck each other automatically, so moving a
    ''' radio button into a different GroupBox or Panel changes which ones form a single choice; the
    ''' field name does not group them.
    ''' </summary>
    Friend WithEvents radioF1_1 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF1_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtF1_2 As System.Windows.Forms.TextBox
    Friend WithEvents radioF1_2 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF1_3 As System.Windows.Forms.TextBox
    Friend WithEvents radioF1_3 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF1_4 As System.Windows.Forms.TextBox
    Friend WithEvents radioF1_4 As System.Windows.Forms.RadioButton
    Friend WithEvents radioF1_5 As System.Windows.Forms.RadioButton
    Friend WithEvents chkAdvance1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAdvance2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtF2_5 As System.Windows.Forms.TextBox
    Friend WithEvents radioF2_5 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF2_4 As System.Windows.Forms.TextBox
    Friend WithEvents radioF2_4 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF2_3 As System.Windows.Forms.TextBox
    Friend WithEvents radioF2_3 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF2_2 As System.Windows.Forms.TextBox
    Friend WithEvents radioF2_2 As System.Windows.Forms.RadioButton
    Friend WithEvents chkField2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAdvance3 As System.Windows.Forms.CheckBox
    Friend WithEvents txtF3_5 As System.Windows.Forms.TextBox
    Friend WithEvents radioF3_5 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF3_4 As System.Windows.Forms.TextBox
    Friend WithEvents radioF3_4 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF3_3 As System.Windows.Forms.TextBox
    Friend WithEvents radioF3_3 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF3_2 As System.Windows.Forms.TextBox
    Friend WithEvents radioF3_2 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF3_1 As System.Windows.Forms.TextBox
    Friend WithEvents radioF2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents chkField3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAdvance4 As System.Windows.Forms.CheckBox
    Friend WithEvents txtF4_5 As System.Windows.Forms.TextBox
    Friend WithEvents radioF4_5 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF4_4 As System.Windows.Forms.TextBox
    Friend WithEvents radioF4_4 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF4_3 As System.Windows.Forms.TextBox
    Friend WithEvents radioF4_3 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF4_2 As System.Windows.Forms.TextBox
    Friend WithEvents radioF4_2 As System.Windows.Forms.RadioButton
    Friend WithEvents radioF4_1 As System.Windows.Forms.RadioButton
    Friend WithEvents chkField4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAdvance5 As System.Windows.Forms.CheckBox
    Friend WithEvents txtF5_5 As System.Windows.Forms.TextBox
    Friend WithEvents radioF5_5 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF5_4 As System.Windows.Forms.TextBox
    Friend WithEvents radioF5_4 As System.Windows.Forms.RadioButton
    Friend WithEvents radioF5_3 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF5_2 As System.Windows.Forms.TextBox
    Friend WithEvents radioF5_2 As System.Windows.Forms.RadioButton
    Friend WithEvents radioF5_1 As System.Windows.Forms.RadioButton
    Friend WithEvents chkField5 As System.Windows.Forms.CheckBox
    Friend WithEvents txtF2_1 As System.Windows.Forms.TextBox
    Friend WithEvents radioF3_1 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF5_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtF4_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtF5_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtF5_6 As System.Windows.Forms.TextBox
    Friend WithEvents radioF5_6 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF4_6 As System.Windows.Forms.TextBox
    Friend WithEvents radioF4_6 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF3_6 As System.Windows.Forms.TextBox
    Friend WithEvents radioF3_6 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF2_6 As System.Windows.Forms.TextBox
    Friend WithEvents radioF2_6 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF1_6 As System.Windows.Forms.TextBox
    Friend WithEvents radioF1_6 As System.Windows.Forms.RadioButton
    Friend WithEvents txtF1_5 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A ToolBar raises one ButtonClick event for all its buttons, so a handler tells them apart by
    ''' comparing e.Button with these ToolBarButton fields; replacing a button object without
    ''' updating its field breaks that comparison.
    ''' </summary>
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    ''' <summary>
    ''' ToolBarButton items are not controls and are in neither components nor Controls; they belong
    ''' to the ToolBar's Buttons collection, and their position there, not their declaration here,
    ''' sets the order shown.
    ''' </summary>
    Friend WithEvents tbttnOpen As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbttnSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbttnDelete As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbarsep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbarsep2 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' When an ImageList is assigned to a ToolBar, each button picks its picture by ImageIndex into
    ''' it, so inserting or removing an image shifts the picture that every later index points to.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents tbttnFilenames As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbttnTitles As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbarsep3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbttnApplySelected As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbarsep0 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbttnManual As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbarsep4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbarsep5 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' ContextMenu and MenuItem are the classic menu classes; unlike ToolBar buttons, each MenuItem
    ''' raises its own Click event, and its Checked or RadioCheck mark is set only by code and is
    ''' never cleared automatically among sibling items.
    ''' </summary>
    Friend WithEvents MenuFileTypes As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuFilesDAT As System.Windows.Forms.MenuItem
    Friend WithEvents MenuFilesVNA As System.Windows.Forms.MenuItem
    Friend WithEvents MenuFilesSPA As System.Windows.Forms.MenuItem
    Friend WithEvents MenuFilesEDG As System.Windows.Forms.MenuItem
    Friend WithEvents MenuFilesWCD As System.Windows.Forms.MenuItem
    Friend WithEvents MenuFilesCS As System.Windows.Forms.MenuItem
    Friend WithEvents MenuFilesIA As System.Windows.Forms.MenuItem
    Friend WithEvents MenuFilesSCOPE As System.Windows.Forms.MenuItem
    Friend WithEvents MenuFilesWMXD As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents tbttnHelp As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbarsep6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents MenuFilesPM As System.Windows.Forms.MenuItem
    Friend WithEvents MenuFilesHIPM As System.Windows.Forms.MenuItem
    Friend WithEvents tbttnFileType As System.Windows.Forms.ToolBarButton
    Friend WithEvents bttnBrowseMyPath As System.Windows.Forms.Button
    Friend WithEvents txtMyPath As System.Windows.Forms.TextBox
    Friend WithEvents tbttnSubtitles As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbttnApplyAll As System.Windows.Forms.ToolBarButton
    Friend WithEvents bttnRefreshList As System.Windows.Forms.Button
    ''' <summary>
    ''' A Splitter resizes the control docked immediately before it in z-order on the same edge, so
    ''' changing the docking order of the panels or list view around it changes which one the user
    ''' drags.
    ''' </summary>
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents panelHelp As System.Windows.Forms.Panel
    ''' <summary>
    ''' rtfHelp is a RichTextBox, so it can show formatted content through its Rtf property as well
    ''' as plain text through Text.
    ''' </summary>
    Friend WithEvents rtfHelp As System.Windows.Forms.RichTextBox
#End Region

End Class
