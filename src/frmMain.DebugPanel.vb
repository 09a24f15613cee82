' Declares, as part of the main form class, WithEvents fields for two buttons, a combo box, two
' radio buttons, two group boxes and a rich text box.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods of this class with Handles clauses receive these controls' events,
    ''' following any reassignment of the field.
    ''' </summary>
    Private WithEvents cmdClose As System.Windows.Forms.Button
    Private WithEvents cboPort As System.Windows.Forms.ComboBox
    Private WithEvents groupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents rdoText As System.Windows.Forms.RadioButton
    Private WithEvents rdoHex As System.Windows.Forms.RadioButton
    Private WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents rtbDisplay As System.Windows.Forms.RichTextBox
    Private WithEvents cmdOpen As System.Windows.Forms.Button
End Class
