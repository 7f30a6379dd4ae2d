' Imports Windows Forms for a class that declares no members.
Imports System.Windows.Forms
Public Class clsskype


End Class
