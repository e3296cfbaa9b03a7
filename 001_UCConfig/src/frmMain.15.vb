' Declares the main form's controls as fields of the partial class, including buttons, labels,
' text boxes, panels, picture boxes and grid text columns, so the form's other members can reach
' them by name. Every field is Friend WithEvents, which lets a Handles clause on a method of this
' class bind to that control's events.
Imports System.Windows.Forms
Imports System.IO.Ports

Imports UCClient
Imports UCClientUI

''' -----------------------------------------------------------------------------
''' Project	 : UCConfig
''' Class	 : frmMain
''' 
''' -----------------------------------------------------------------------------
''' <summary>
'''   The main form
''' </summary>
''' -----------------------------------------------------------------------------
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because these are WithEvents fields, assigning a new control to one moves its Handles-bound
    ''' handlers from the old instance to the new one. Setting a field to Nothing unhooks those
    ''' handlers, so a later event from the old control no longer reaches this form.
    ''' </summary>
    Friend WithEvents licBack As System.Windows.Forms.Button
    Friend WithEvents licNext As System.Windows.Forms.Button
    Friend WithEvents licLabAddress As System.Windows.Forms.Label
    Friend WithEvents licLabCustomer As System.Windows.Forms.Label
    Friend WithEvents licLabTelephone As System.Windows.Forms.Label
    Friend WithEvents licLabContact As System.Windows.Forms.Label
    Friend WithEvents pnlNotRegistered As System.Windows.Forms.Panel
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents lblNotRegistered As System.Windows.Forms.Label
    Friend WithEvents licLabSerial As System.Windows.Forms.Label
    Friend WithEvents pbxPassword As System.Windows.Forms.TextBox
    Friend WithEvents pbxUser As System.Windows.Forms.TextBox
    Friend WithEvents lblPbxUser As System.Windows.Forms.Label
    Friend WithEvents pbxLastTrunk As System.Windows.Forms.TextBox
    Friend WithEvents LabelLast As System.Windows.Forms.Label
    Friend WithEvents pbxFirstTrunk As System.Windows.Forms.TextBox
    Friend WithEvents LabelFirst As System.Windows.Forms.Label
    ''' <summary>
    ''' Each Panel is a container, so hiding, disabling or moving a panel also hides, disables or
    ''' moves every control placed inside it.
    ''' </summary>
    Friend WithEvents pnlPbxProps As System.Windows.Forms.Panel
    Friend WithEvents pnlPbxIp As System.Windows.Forms.Panel
    Friend WithEvents pnlPbxUser As System.Windows.Forms.Panel
    Friend WithEvents pnlPbxPort As System.Windows.Forms.Panel
    Friend WithEvents pbxPort As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents pnlPbxTrunks As System.Windows.Forms.Panel
    Friend WithEvents pnlPbxTrunk As System.Windows.Forms.Panel
    Friend WithEvents pnlPbxAuto As System.Windows.Forms.Panel
    Friend WithEvents pnlPbxPassword As System.Windows.Forms.Panel
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents pnlPbxTsapi As System.Windows.Forms.Panel
    Friend WithEvents pbxTsapiServer As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents pbxTsapiPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents pbxTsapiUser As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    ''' <summary>
    ''' pbxPicture and PictureBox1 are both PictureBox controls; the image each one shows comes from
    ''' its Image property.
    ''' </summary>
    Friend WithEvents pbxPicture As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlPbxExplanation As System.Windows.Forms.Panel
    Friend WithEvents pbxExplanation As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    ''' <summary>
    ''' These DataGridViewTextBoxColumn fields have to be added to a DataGridView's Columns
    ''' collection before they appear. A column can belong to only one grid at a time, and adding it
    ''' to a second grid throws.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' icnCall is declared as a Label, not a PictureBox, so any icon it shows comes through the
    ''' Label's own image or text properties.
    ''' </summary>
    Friend WithEvents icnCall As System.Windows.Forms.Label
End Class
