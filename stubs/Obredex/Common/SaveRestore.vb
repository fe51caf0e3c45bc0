' Stand-in for the vendor library ObredexCommon: Obredex.Editors.SaveRestore, per-user layouts of grids and splitters.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors

Namespace ObredexCommon.Obredex.Editors
    Public Class SaveRestore
        ''' <summary>Layout file each registered target saves to when its form closes.</summary>
        Private Shared ReadOnly Kayitli As New Dictionary(Of Object, String)
        Private ReadOnly Klasor As String

        Public Sub New(layoutPath As String, kulKod As String)
            Klasor = IO.Path.Combine(If(layoutPath, ""), If(kulKod, ""))
        End Sub

        ''' <summary>Restores target's layout stored under key now, and saves it when the form closes. Calling again switches the key.</summary>
        Public Sub EventObject(target As Object, key As String)
            Dim ctl As Control = If(TypeOf target Is GridView, CType(target, GridView).GridControl, TryCast(target, Control))
            Dim dosya = IO.Path.Combine(Klasor, key & "." & If(TypeOf target Is GridView, CType(target, GridView).Name, ctl.Name) & ".layout")
            Dim eski As String = Nothing, yeni = Not Kayitli.TryGetValue(target, eski)
            If Not yeni AndAlso eski <> dosya Then Kaydet(target, eski)
            Kayitli(target) = dosya
            If yeni Then
                Dim frm = ctl.FindForm()
                Dim sakla = Sub()
                                If Kayitli.TryGetValue(target, eski) Then Kaydet(target, eski) : Kayitli.Remove(target)
                            End Sub
                If frm IsNot Nothing Then AddHandler frm.FormClosed, Sub() sakla() Else AddHandler ctl.HandleDestroyed, Sub() sakla()
            End If
            Yukle(target, dosya)
        End Sub

        Private Shared Sub Kaydet(target As Object, dosya As String)
            Try
                Dim satirlar As New List(Of String)
                If TypeOf target Is GridView Then
                    For Each c As GridColumn In CType(target, GridView).Columns
                        satirlar.Add(String.Join("|", c.FieldName, c.Width, c.VisibleIndex, c.Visible))
                    Next
                ElseIf TypeOf target Is SplitContainerControl Then
                    satirlar.Add(CType(target, SplitContainerControl).SplitterPosition.ToString)
                End If
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(dosya))
                IO.File.WriteAllLines(dosya, satirlar)
            Catch
            End Try
        End Sub

        Private Shared Sub Yukle(target As Object, dosya As String)
            Try
                If Not IO.File.Exists(dosya) Then Return
                Dim satirlar = IO.File.ReadAllLines(dosya)
                If TypeOf target Is GridView Then
                    Dim v = CType(target, GridView)
                    Dim kolonlar = v.Columns.Cast(Of GridColumn).ToList
                    Dim parcalar = satirlar.Select(Function(s) s.Split("|"c)).Where(Function(p) p.Length = 4).OrderBy(Function(p) CInt(p(2))).ToList
                    For Each p In parcalar
                        Dim c = kolonlar.FirstOrDefault(Function(k) k.FieldName = p(0))
                        If c Is Nothing Then Continue For
                        c.Width = CInt(p(1))
                        c.Visible = CBool(p(3))
                        If c.Visible Then c.VisibleIndex = CInt(p(2))
                    Next
                ElseIf TypeOf target Is SplitContainerControl AndAlso satirlar.Length > 0 Then
                    CType(target, SplitContainerControl).SplitterPosition = CInt(satirlar(0))
                End If
            Catch
            End Try
        End Sub
    End Class
End Namespace
