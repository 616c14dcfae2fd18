Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports CronekDXF

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Shared, so there is one value for the whole process, not one per FrmMenu instance. Any form
    ''' can read or overwrite these, and a second FrmMenu sees and changes the same values.
    ''' </summary>
    Public Shared NomeP, SiglaP, NomeReg, frmChiamante As String
    ''' <summary>
    ''' Shared Dates start as Date.MinValue (1 January of year 1) until assigned. Code that reads
    ''' them before assignment gets that value, not an error.
    ''' </summary>
    Public Shared dataTAF, dataMis As Date

    ''' <summary>
    ''' MsgBoxResult members start at 1, so until assigned this holds 0, which matches no named
    ''' result. A comparison against any result is False before the first assignment.
    ''' </summary>
    Private Response As MsgBoxResult
    Private ReadOnly CodFiscUtente As String
    ''' <summary>
    ''' Unlike the other child-form fields, this one is not ReadOnly, so any member of the class may
    ''' replace or clear the instance it holds.
    ''' </summary>
    Private mFrmDistPF As FrmDistPF
    ''' <summary>
    ''' The child-form fields from here down are ReadOnly, so each can refer to only one instance
    ''' for the life of this form. A form shown with Show and then closed is disposed, and cannot be
    ''' shown again through the same field.
    ''' </summary>
    Private ReadOnly mFrmPreferenze As FrmPreferenze
    Private ReadOnly mFrmTolleranza As FrmTolleranza
    Private ReadOnly mFrmProvComuni As FrmProvComuni
    Private ReadOnly mFrmImporta As FrmImporta
    ''' <summary>
    ''' Instance state shared between the members that use it. Each is Nothing until assigned, and a
    ''' value left by one call is still there on the next.
    ''' </summary>
    Private tipolinea As String
    Private nummapp As String
End Class
