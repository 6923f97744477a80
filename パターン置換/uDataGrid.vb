Option Strict Off
Option Explicit On

''' <summary>
''' 条件一覧・置換一覧のグリッド。デザイナのコンポーネント一覧に自身を加える。
''' </summary>
Public Class uDataGrid
    Inherits System.Windows.Forms.DataGridView

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New()
        ' Passing Nothing as container throws NullReferenceException here, after the base grid has
        ' already been constructed.
        container.Add(Me)
    End Sub

End Class
