Option Strict Off
Option Explicit On

Imports Microsoft.Office.Interop
Imports SafeguardSend.SafeguardSendShared

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEditRule
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets any handler declared with a Handles clause on this field attach as
    ''' soon as the field is assigned a control, and detach when the field is reassigned.
    ''' </summary>
    Friend WithEvents lblActionDisplayGridDefaultButton As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents cboActionDisplayGridDefaultButton As C1.Win.C1List.C1Combo
    Friend WithEvents txtActionDisplayGridMessageToDisplay As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblActionDisplayGridMessageToDisplay As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents lblActionDisplayGridButtons As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents cboActionDisplayGridButtons As C1.Win.C1List.C1Combo
    ''' <summary>
    ''' The conditions group mixes standard Windows Forms checkboxes with the third-party input
    ''' controls used elsewhere on this form.
    ''' </summary>
    Friend WithEvents chkConditionAnySend As System.Windows.Forms.CheckBox
    Friend WithEvents lblConditionHasNumberAttachments As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents txtConditionAttachmentBodiesContain As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblActionStandardSubstitutionInstructions As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents lblActionSimpleSubstitutionInstructions As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents lblActionHTMLSubstitutionInstructions As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents cmdActionHTMLChooseFile As C1.Win.C1Input.C1Button
    ''' <summary>
    ''' Only the HTML group adds a path box and a file button beside its message box, so code shared
    ''' across styles cannot assume that pair exists for the other styles.
    ''' </summary>
    Friend WithEvents txtActionDisplayHTMLPathToFile As C1.Win.C1Input.C1TextBox
    ''' <summary>
    ''' The HTML and Basic groups each declare two default-button labels, while the Grid group
    ''' declares one, so code that walks every style's labels cannot assume the same count for each.
    ''' </summary>
    Friend WithEvents lblActionDisplayHTMLDefaultButton2 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents lblActionDisplayHTMLDefaultButton As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents cboActionDisplayHTMLDefaultButton As C1.Win.C1List.C1Combo
    Friend WithEvents lblActionDisplayHTMLPathToFile As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents lblActionDisplayHTMLButtons As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents cboActionDisplayHTMLButtons As C1.Win.C1List.C1Combo
    ''' <summary>
    ''' The style combo is paired with the subject text box below, and both are declared alongside
    ''' the label that names them.
    ''' </summary>
    Friend WithEvents cboActionAddTextToSubjectStyle As C1.Win.C1List.C1Combo
    Friend WithEvents lblActionAddTextToSubject As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents txtActionAddTextToSubject As C1.Win.C1Input.C1TextBox
    Friend WithEvents C1SuperLabel1 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents txtConditionDomainToMatch As C1.Win.C1Input.C1TextBox
    ''' <summary>
    ''' Standard and Simple appear among these fields only as instruction labels, with no button
    ''' combos of their own, unlike Basic, Grid and HTML.
    ''' </summary>
    Friend WithEvents lblActionDisplayStandardButtonInstructions As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents lblActionDisplaySimpleButtonInstructions As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents lblActionDisplayGridButtonInstructions As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents lblActionDisplayHTMLButtonInstructions As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents txtActionDisplayHTMLMessageToDisplay As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblActionDisplayHTMLMessageToDisplay As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' This match-type combo and the subject and body ones declared below follow one pattern: each
    ''' is a separate combo that qualifies a condition input.
    ''' </summary>
    Friend WithEvents cboConditionHasAttachmentMatchType As C1.Win.C1List.C1Combo
    Friend WithEvents C1SuperLabel2 As C1.Win.C1SuperTooltip.C1SuperLabel
    ''' <summary>
    ''' The CC/BCC group groups a checkbox, a combo, a recipients text box and a select button under
    ''' one name prefix.
    ''' </summary>
    Friend WithEvents btnActionCCBCCSelect As C1.Win.C1Input.C1Button
    Friend WithEvents cboActionCCBCC As C1.Win.C1List.C1Combo
    Friend WithEvents lblActionCCBCC As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents txtActionCCBCCRecipients As C1.Win.C1Input.C1TextBox
    Friend WithEvents chkActionCCBCCWanted As System.Windows.Forms.CheckBox
    Friend WithEvents C1SuperLabel3 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents C1SuperLabel4 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents cboConditionSubjectContainsType As C1.Win.C1List.C1Combo
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents C1SuperLabel5 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents lblActionDisplayBasicButtonInstructions As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents lblActionDisplayBasicDefaultButton2 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents lblActionDisplayBasicDefaultButton As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents cboActionDisplayBasicDefaultButton As C1.Win.C1List.C1Combo
    Friend WithEvents txtActionDisplayBasicMessageToDisplay As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblActionDisplayBasicMessageToDisplay As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents lblActionDisplayBasicButtons As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents cboActionDisplayBasicButtons As C1.Win.C1List.C1Combo
    Friend WithEvents cboConditionBodyContainsType As C1.Win.C1List.C1Combo

    ''' <summary>
    ''' These constants are private to this class, so changing either value affects only this form's
    ''' code.
    ''' </summary>
    Private Const m_friendlyName As String = "Safeguard Send"
    Private Const m_section As String = "SafeguardSend"

    ''' <summary>
    ''' Subscribers take the signature of the AllDoneEventHandler delegate, which comes from outside
    ''' this class rather than being declared inline here.
    ''' </summary>
    Public Event AllDone As AllDoneEventHandler

    ''' <summary>
    ''' This holds an Outlook interop COM object, and it stays Nothing until code assigns it.
    ''' </summary>
    Private m_olNamespace As Outlook.NameSpace
    ''' <summary>
    ''' Like the namespace field, this stays Nothing until it is assigned, so any read before that
    ''' point gets no rule.
    ''' </summary>
    Private m_rule As CRule
    ''' <summary>
    ''' Enum fields start at zero, and zero matches no named MsgBoxResult member, so this field
    ''' holds no meaningful answer until something assigns it.
    ''' </summary>
    Private m_result As MsgBoxResult

End Class
