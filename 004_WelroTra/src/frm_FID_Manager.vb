' Holds the field declarations for one part of the partial class frm_FID_Manager, a Windows Forms
' form marked as designer-generated. Nearly every field is a control or list-view column header,
' declared Friend WithEvents so that other code in the same assembly can reach it and methods with
' Handles clauses receive its events. Three private fields at the end carry the form's own state:
' a byte, an integer and a location value. None of these fields is assigned here, so each control
' stays Nothing until a control object is stored in it.
Imports Janus.Windows.GridEX
Imports System.Net.Security
Imports System.ServiceModel
Imports System.Web.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_FID_Manager
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Text boxes and labels use numbers rather than meaningful names, and the numbers do not
    ''' follow any order visible here. Assigning a new control to a WithEvents field moves every
    ''' Handles-bound handler from the old control to the new one, so replacing a control at runtime
    ''' keeps its event wiring.
    ''' </summary>
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    ''' <summary>
    ''' lvPer is declared with six column headers. A ColumnHeader appears only after it is added to
    ''' the list view's Columns collection, and its position in that collection sets which SubItems
    ''' index it shows. For example, if chName is added first and cdTechID second, a row's
    ''' SubItems(1) appears under cdTechID whatever order the fields are declared in.
    ''' </summary>
    Friend WithEvents lvPer As System.Windows.Forms.ListView
    Friend WithEvents chName As System.Windows.Forms.ColumnHeader
    Friend WithEvents cdTechID As System.Windows.Forms.ColumnHeader
    Friend WithEvents cdEmail As System.Windows.Forms.ColumnHeader
    Friend WithEvents chWork As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPer As System.Windows.Forms.ColumnHeader
    Friend WithEvents chHome As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents TextBox83 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox84 As System.Windows.Forms.TextBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents TextBox85 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox86 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox76 As System.Windows.Forms.TextBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents TextBox77 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox78 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox79 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox80 As System.Windows.Forms.TextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents TextBox81 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox82 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Panels and their labels group related inputs. Controls placed inside a panel move and hide
    ''' with it, because the panel is their parent container.
    ''' </summary>
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents TextBox87 As System.Windows.Forms.TextBox
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents TextBox89 As System.Windows.Forms.TextBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents TextBox91 As System.Windows.Forms.TextBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents TextBox92 As System.Windows.Forms.TextBox
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents TextBox93 As System.Windows.Forms.TextBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents TextBox94 As System.Windows.Forms.TextBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents TextBox88 As System.Windows.Forms.TextBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents TextBox90 As System.Windows.Forms.TextBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label108 As System.Windows.Forms.Label
    ''' <summary>
    ''' The check boxes are declared out of numeric order, CheckBox1 first and CheckBox2 last. Any
    ''' code that walks them by number has to list them explicitly, because nothing here collects
    ''' them into an array.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents TextBox97 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox96 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' ListView2 has three column headers and ListView4 has one. The same rule as for lvPer
    ''' applies: each row needs subitems in the order its headers were added to the Columns
    ''' collection.
    ''' </summary>
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents chAccount As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAccID As System.Windows.Forms.ColumnHeader
    Friend WithEvents chDateCreated As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents chAccountNot As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A tab page shows only after it is added to the TabPages collection of TabControl2. Controls
    ''' on a page that is not selected keep their values but are not visible.
    ''' </summary>
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label114 As System.Windows.Forms.Label
    ''' <summary>
    ''' ListView1 uses ColumnHeader1 to ColumnHeader5, and ColumnHeader6 is declared further down. A
    ''' sixth column exists only if ColumnHeader6 is added to this list view's Columns, and its
    ''' position there decides the subitem index it displays.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' cbShowInactive is the only check box with a descriptive name. Because it is Friend, its
    ''' Checked value can be read or set by any code in the assembly, and that code is not limited
    ''' to this form's handlers.
    ''' </summary>
    Friend WithEvents cbShowInactive As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These declarations write Windows.Forms without the System prefix. They name the same control
    ''' types as the fully qualified declarations above, so the shorter form changes nothing at
    ''' runtime.
    ''' </summary>
    Friend WithEvents Panel16 As Windows.Forms.Panel
    Friend WithEvents Label116 As Windows.Forms.Label
    Friend WithEvents ListView3 As Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As Windows.Forms.ColumnHeader
    ''' <summary>
    ''' buttLoadFid is declared WithEvents, so a method with Handles buttLoadFid.Click runs on each
    ''' click once a button object has been assigned to this field.
    ''' </summary>
    Friend WithEvents buttLoadFid As Windows.Forms.Button

    ''' <summary>
    ''' my_ID is a Byte, so it only holds 0 through 255. With Visual Basic's default integer
    ''' overflow checking, assigning 256 raises an OverflowException rather than wrapping to 0.
    ''' </summary>
    Private my_ID As Byte
    ''' <summary>
    ''' Selected_Location starts at 0 until code assigns it, so 0 cannot be told apart from a
    ''' location that was never set.
    ''' </summary>
    Private Selected_Location As Integer
    ''' <summary>
    ''' Sel_Loc starts at the default value of mod_Location.strucLocation. Nothing in these
    ''' declarations ties it to Selected_Location, so any agreement between the two has to be kept
    ''' by the code that assigns them.
    ''' </summary>
    Private Sel_Loc As mod_Location.strucLocation

End Class
