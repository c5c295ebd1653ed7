' Declares the controls and state of a Windows Forms window: one tab control with a tab page, a
' tool strip with many buttons, a timer, an image list, a standard button, and two private fields.
' Each control field is declared WithEvents, and each holds Nothing until something assigns it.
' When an instance is assigned, any handlers declared with Handles on that field are attached to
' the new instance and detached from the old one. Every field is only a reference, so a control
' appears on screen only after it is added to a container.
Imports System.Threading
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.Management

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class IconForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A TabPage is shown only while it is in a TabControl's TabPages collection, such as the one
    ''' owned by Gift1; while unattached it draws nothing.
    ''' </summary>
    Friend WithEvents GIF1 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' TabControl that hosts pages; removing a page from its TabPages hides that page but leaves
    ''' this form's field referencing it.
    ''' </summary>
    Friend WithEvents Gift1 As System.Windows.Forms.TabControl
    ''' <summary>
    ''' ToolStripButton1 through ToolStripButton76 are 76 ToolStripButton items. A ToolStripButton
    ''' is a ToolStripItem, not a Control, so it appears only when placed in a ToolStrip's Items
    ''' collection, such as ToolStrip1's, and not in a Controls collection. Its Click can be handled
    ''' through WithEvents.
    ''' </summary>
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton19 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton20 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton21 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton22 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton23 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton24 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton25 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton26 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton27 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton28 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton29 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton30 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton31 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton33 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton34 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton35 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton36 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton37 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton38 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton39 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton40 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton41 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton42 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton43 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton44 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton45 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton46 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton47 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton48 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton49 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton50 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton51 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton52 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton53 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton54 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton55 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton56 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton57 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton58 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton59 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton60 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton61 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton62 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton63 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton64 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton65 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton66 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton67 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton68 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton69 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton70 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton71 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton72 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton73 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton74 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton75 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton76 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' P32 through P92 are seven more ToolStripButton items of the same kind; they follow the same
    ''' rule of being visible only inside a ToolStrip's Items.
    ''' </summary>
    Friend WithEvents P32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P42 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P52 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P62 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P72 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P82 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P92 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' ToolStrip that can host the ToolStripButton fields; an item added here is removed from any
    ''' other ToolStrip it was in, because an item has one owner at a time.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can read and change
    ''' these controls without Invoke, but a long handler blocks the window; it fires only while
    ''' Enabled is True.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' ImageList holds images that items and tab pages can reference by index or key; an index
    ''' outside the list shows no image rather than failing at declaration.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' P100 through P119 are twenty ToolStripButton items declared in interleaved order; the order
    ''' of these declarations has no effect on their order on screen, which follows the Items
    ''' collection.
    ''' </summary>
    Friend WithEvents P109 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P119 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P108 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P118 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P107 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P117 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P106 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P116 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P105 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P115 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P104 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P114 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P103 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P113 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P102 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P112 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P101 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P111 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P100 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P110 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Unlike the ToolStripButton fields, this is a Control, so it must be in a Controls
    ''' collection, such as the form's, to be displayed.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Another ToolStripButton, subject to the same Items-collection rule as the others.
    ''' </summary>
    Friend WithEvents P0 As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Short field that starts at 0 and holds values from -32768 to 32767; with VB's default
    ''' integer overflow checking, stepping past either end raises OverflowException instead of
    ''' wrapping. Being Private, it is visible to every partial declaration of IconForm.
    ''' </summary>
    Private Ima As Short
    ''' <summary>
    ''' Boolean field that starts False; like Ima it is Private, so only IconForm's own members can
    ''' change it.
    ''' </summary>
    Private Ima_P As Boolean

End Class
