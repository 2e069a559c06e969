' Declares the fields of a partial Windows Forms class: datasets and a typed table for data, cell
' styles and grid columns, a print document and a Boolean flag, none with an initializer.
Imports Logistic.General
Imports Logistic.General.ISifarnici
Imports Logistic.Controls
Imports System.Windows.Forms
Imports System.Drawing.Printing

Partial Public Class frmNalogCarinjenje
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private _Nalog As DSNalogCarinjenje

    Private _SifarnikRobe As DSSifarnikRobeKomintent

    '*******************
    ''''''Formatiranje''''''
    Dim StilTekstCentar As DataGridViewCellStyle
    Dim StilTekstDesno As DataGridViewCellStyle
    Dim StilTekstLevo As DataGridViewCellStyle
    ''' <summary>
    ''' WithEvents lets methods of the class handle these columns' events through Handles clauses.
    ''' </summary>
    Friend WithEvents colRedniBroj As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBruto As Logistic.Controls.DataGridViewNumericTextBoxColumn
    Friend WithEvents colC7 As System.Windows.Forms.DataGridViewTextBoxColumn

    Private prnDok As PrintDocument
    Private _Tabela As DSNalogCarinjenje.NalogCarinjenjeStavkaDataTable
    ''' <summary>
    ''' Unlike the other fields, this is Public, so code outside the class can read or replace it.
    ''' </summary>
    Public objDSSpecifikacija As DSSpecifikacijaIsprava
    ''' <summary>
    ''' Defaults to False until assigned.
    ''' </summary>
    Private _filtering As Boolean
End Class
