<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class E206
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so any method whose Handles clause names one of these fields is
    ''' attached to whatever instance the field holds, and storing a new instance moves that handler
    ''' to it. Friend lets other code in the same assembly read or replace these controls directly.
    ''' Each field is Nothing until a control is stored in it.
    ''' </summary>
    Friend WithEvents TextBox109 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox112 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox110 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox37 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 and SelectedItem Nothing until an item is chosen or set,
    ''' so code that reads this box must allow for no selection.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox102 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox101 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents GroupBox38 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A TableLayoutPanel puts each child into a row and column cell. A child added without an
    ''' explicit cell takes the next free one, so the order in which controls are added decides
    ''' where they appear.
    ''' </summary>
    Friend WithEvents TableLayoutPanel24 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A TabPage shows its controls only while it is the selected page of the TabControl that holds
    ''' it.
    ''' </summary>
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel25 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox76 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox77 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ComboBox2 and ComboBox3 follow the same no-selection rule as ComboBox1, -1 and Nothing until
    ''' chosen. Check each one separately before using its value.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' There are twenty-three CheckBox fields, numbered 29 to 51, declared out of numeric order.
    ''' The order of these declarations does not affect layout or tab order, which come from the
    ''' controls' own properties and the order they are added to a parent.
    ''' </summary>
    Friend WithEvents CheckBox39 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox40 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox41 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A CheckBox exposes both Checked and CheckState. Checked is True for the Indeterminate state
    ''' as well, so code that needs three states must read CheckState.
    ''' </summary>
    Friend WithEvents CheckBox34 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox35 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox36 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox37 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox38 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox47 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox48 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox49 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox50 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox51 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox42 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox43 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox44 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox45 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox46 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox31 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox33 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The Panel and GroupBox fields are containers only. A child's Location is measured from its
    ''' parent's client area, not from the form's.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox56 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Six sets follow, each made of a GroupBox, a TableLayoutPanel, two TextBoxes and two Labels:
    ''' GroupBox10, 6, 12, 4, 8 and 2. Six trios of RadioButtons are declared among them. Changing
    ''' one set does not change the others, so an edit meant for all of them must be repeated in
    ''' each.
    ''' </summary>
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' RadioButtons with AutoCheck on clear each other only when they share the same parent
    ''' control. Which container each of these three is placed in therefore decides whether they act
    ''' as one choice.
    ''' </summary>
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' GroupBox53 is declared just before the RadioButton7 to 9 trio, and GroupBox55, 52, 54 and 51
    ''' are each declared just before one of the other trios. This shows only declaration order, not
    ''' which control contains which.
    ''' </summary>
    Friend WithEvents GroupBox53 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox55 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The trio numbers run downward here (15, 14, 13), as they do for 18 to 16 and 3 to 1. Any
    ''' code that picks a choice by number must use each field's name, not its position.
    ''' </summary>
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox52 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' TableLayoutPanel1 is declared within the GroupBox4 set and belongs with TextBox1, TextBox2,
    ''' Label6 and Label9. That pairing of numbers differs from the pattern seen in the other sets.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox54 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox51 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Panel4 and Panel3 are each declared with a pair of Labels: Label4 and Label5, and Label3 and
    ''' Label2. A Label takes no focus, so these pairs only show text.
    ''' </summary>
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label2 is the last control field. The fields after it hold the form's own state rather than
    ''' controls.
    ''' </summary>
    Friend WithEvents Label2 As System.Windows.Forms.Label

    ''' <summary>
    ''' Typed as Object, so member calls on it bind late, and a misspelled or missing member fails
    ''' only at run time. It is Public and starts as Nothing. Code that uses it must allow for a
    ''' caller that never assigned it.
    ''' </summary>
    Public openCase As Object
    ''' <summary>
    ''' Public and Nothing until assigned. Code that uses it should allow for Nothing as well as an
    ''' assigned value.
    ''' </summary>
    Public proposalPk As String
    '検索ボタン押下時、最初からか現在のタブでの検索かを判断
    Public Shared atFirst As String
    '初期表示済かどうか
    Private didLoad As Boolean

    '画面遷移元シナリオ一覧
    Private scenarioTable As New Hashtable

    'ニーズ区別Table
    Private needsTable As New Hashtable
    '商品Table
    Private productTable As New Hashtable

    ''' <summary>
    ''' Slots shared with E207: 0 the 分野 or 商品, 1 to 5 the entries in use, 6 the 提案領域, 7 and 8
    ''' the chosen text and pk.
    ''' </summary>
    Public Shared selectedScenarios(8) As String

End Class
