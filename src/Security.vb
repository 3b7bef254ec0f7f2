' Declares part of a Windows Forms form that holds two list-view column sorters and a designer
' components container.
Option Explicit On
Imports System.Data.SqlClient
Imports System.Web

Imports System.Data.OleDb
Partial Public Class Security
    Inherits System.Windows.Forms.Form

    Private lvwColumnSorterUSER As ListViewColumnSorter
    Private lvwColumnSorterAUD As ListViewColumnSorter

    Private components As System.ComponentModel.IContainer 'Required by the Windows Form Designer

End Class
