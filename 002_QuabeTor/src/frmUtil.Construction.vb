' Constructs the form by building its designer controls, and on disposal frees the component
' container before the base form cleans up.
Option Strict Off
Option Explicit On
Imports ADODB
Imports System.Math
Imports System.ComponentModel
Imports DataClasses
Imports Helper
Imports DataConversions

Partial Public Class frmUtil
    Inherits System.Windows.Forms.Form

    Dim LastAC As New AcftType
    Dim LastApt As New ICAOdata
    Dim LoadingFormAcft As Boolean = True

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The components container can be Nothing when the designer adds no components, so
            ' this check avoids calling Dispose on a null reference.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
