' Holds the edit form's helper objects and editing-state fields, calls InitializeComponent when
' constructed, and on disposal releases the components container before the base form disposes
' itself.
Imports System.Drawing.Drawing2D

Partial Public Class FormEdit
    Inherits System.Windows.Forms.Form

    Dim db As New ClassDataBase
    Dim kfLib As New ClassKFLIBs
    Dim myPiano As New ClassPiano


    Dim newFugou = "0:0:0:1%403"

    Dim EditBoxID = 1
    Dim EditOtoID = 1
    Dim OtoKenbanLine = True

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed even if releasing the
            ' components container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。

End Class
