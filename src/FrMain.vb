' Declares the main window's controls and a set of public fields that other code of this partial
' class can read and change. Dispose is overridden so the designer's component container is
' released before the base form frees its own resources.
#Region "Imports"
Imports System.ComponentModel
Imports Motamo.cmncmp
Imports Microsoft.VisualBasic.Compatibility
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frmain
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Components are disposed only on an explicit Dispose call; when Disposing is False, as
        ' from a finalizer, they may already be collected and are left alone.
        If Disposing Then
            ' components stays Nothing when the designer adds nothing that needs a container, so
            ' this check avoids a NullReferenceException.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases and comes last, so the form releases its own resources only after the
        ' container is gone.
        MyBase.Dispose(Disposing)
    End Sub
    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents SaisieCBox As System.Windows.Forms.ComboBox
    Public WithEvents PictureAide As System.Windows.Forms.PictureBox
    Public WithEvents PictureSite As System.Windows.Forms.PictureBox
    Public WithEvents nblettre As System.Windows.Forms.ComboBox
    Public WithEvents result As System.Windows.Forms.ListBox
    Public WithEvents hidelist As System.Windows.Forms.ListBox
    Public WithEvents saisie As System.Windows.Forms.TextBox
    Public WithEvents nb_anag As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Line2 As System.Windows.Forms.Label
    Public WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' These VB6 compatibility arrays group several menu items or text boxes under one name, so one
    ''' handler can serve them all and tell them apart by index.
    ''' </summary>
    Public WithEvents theme As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
    Public WithEvents oblig1 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents interdit1 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents txtNumber1 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents LixiconsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents SOWPODSMenu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents TWLMenu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ENABLEMenu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents ToolTip2 As System.Windows.Forms.ToolTip
#End Region

#Region "Declaration des variables et fonctions Windows"
    Dim sql As String
    Public u As Short
    Public uob As Short
    Public uint As Short
    Public enr As Short
    Public NB_DEJA_IMPRIME As Short
    Public LARGEUR_REF As Short
    Public HAUTEUR_REF As Short
    ''' <summary>
    ''' Single rather than Short, so these two can hold fractional values.
    ''' </summary>
    Public UNITE_H As Single
    Public UNITE_V As Single
    Public NOM_DICO As String

#End Region

End Class
