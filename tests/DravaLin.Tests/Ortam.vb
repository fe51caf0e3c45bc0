Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Test helpers: the program's start once, database reads, answering modal dialogs, and the user's steps (menu, keys, buttons).</summary>
Public Module Ortam

    Private kuruldu As Boolean

    ''' <summary>Sets the vendor context up as Sub Main does.</summary>
    Public Sub Kur()
        If Not kuruldu Then
            DravaLin.Baslangic.OrtamiKur()
            kuruldu = True
        End If
    End Sub

    ''' <summary>Runs a query with parameters (name, value, name, value ...) and returns its table.</summary>
    Public Function Sorgu(sql As String, ParamArray prm() As Object) As DataTable
        Kur()
        Using cn As New SqlConnection(Islemler.Command.Connection.ConnectionString), cmd As New SqlCommand(sql, cn)
            For i = 0 To prm.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(prm(i)), prm(i + 1))
            Next
            Dim dt As New DataTable
            cn.Open()
            dt.Load(cmd.ExecuteReader())
            Return dt
        End Using
    End Function

    ''' <summary>Runs a statement with parameters (name, value, ...).</summary>
    Public Sub Calistir(sql As String, ParamArray prm() As Object)
        Kur()
        Using cn As New SqlConnection(Islemler.Command.Connection.ConnectionString), cmd As New SqlCommand(sql, cn)
            For i = 0 To prm.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(prm(i)), prm(i + 1))
            Next
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Acts on the next form of type T that opens (e.g. a modal picker) from a timer on this thread,
    ''' so that a ShowDialog started by the code under test can be answered.
    ''' </summary>
    Public Sub Acilinca(Of T As Form)(islem As Action(Of T))
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                If f IsNot Nothing AndAlso f.Visible Then
                                    tm.Stop()
                                    tm.Dispose()
                                    islem(f)
                                End If
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>Lets the form's events run.</summary>
    Public Sub Bekle(Optional ms As Integer = 100)
        Dim sw = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While sw.ElapsedMilliseconds < ms
    End Sub

    ''' <summary>Queues the answers to the next questions (True = Yes) and forgets the texts shown so far.</summary>
    Public Sub Yanitla(ParamArray evet() As Boolean)
        Messages.Yanitlar = New Queue(Of DialogResult)(evet.Select(Function(b) If(b, DialogResult.Yes, DialogResult.No)))
        Messages.Gecmis.Clear()
    End Sub

    ''' <summary>Clicks the main menu entry with this caption and returns the form it shows.</summary>
    Public Function MenudenAc(Of T As Form)(baslik As String) As T
        Kur()
        Using menu As New DravaLin.FrmAnaMenu
            menu.Show()
            menu.Girisler.First(Function(b) b.Text = baslik).PerformClick()
            Bekle()
        End Using
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>Closes every open form of the program, answering Yes to any question.</summary>
    Public Sub HepsiniKapat()
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Assembly Is GetType(DravaLin.FrmAnaMenu).Assembly).ToList()
            Yanitla(True, True, True)
            f.Close()
            f.Dispose()
        Next
        Yanitla()
    End Sub

    ''' <summary>Raises a control's protected On... method, as the user's key, focus change or double-click does.</summary>
    Public Sub Olay(c As Control, ad As String, e As EventArgs)
        GetType(Control).GetMethod(ad, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
        Bekle(20)
    End Sub

    Public Sub Tus(c As Control, k As Keys)
        Olay(c, "OnKeyDown", New KeyEventArgs(k))
    End Sub

    ''' <summary>Picks the row of this key in a lookup editor as the user does: a click on the editor opens its list, Home and the
    ''' arrow keys walk to the row and Enter picks it.</summary>
    Public Sub Sec(ed As DevExpress.XtraEditors.LookUpEdit, anahtar As Object)
        Dim i = ed.Properties.GetRows().Cast(Of Object).ToList().FindIndex(Function(r) ed.Properties.GetKeyValue(r).ToString = anahtar.ToString)
        Dim p = ed.PointToScreen(New Point(ed.Width \ 3, ed.Height \ 2))
        Elle($"mousemove {p.X} {p.Y} click 1", "key Home" & String.Concat(Enumerable.Repeat(" Down", i)) & " Return")
    End Sub

    ''' <summary>The user's hands: runs the steps, xdotool commands on the test display (e.g. "key Tab type S1"), while the program's
    ''' message loop runs, as under Sub Main, so that the clicks and keys go through the loop that hands them on in the program.</summary>
    Public Sub Elle(ParamArray adimlar() As String)
        Dim dongu As New ApplicationContext, n = 0
        Using tm As New Timer With {.Interval = 300}
            AddHandler tm.Tick, Sub()
                                    If n = adimlar.Length Then tm.Stop() : dongu.ExitThread() : Return
                                    Process.Start(New ProcessStartInfo("xdotool", adimlar(n)) With {.UseShellExecute = False}).WaitForExit()
                                    n += 1
                                End Sub
            tm.Start()
            Application.Run(dongu)
        End Using
    End Sub

    ''' <summary>Clicks the editor's side button (the first unless told) as the user does.</summary>
    Public Sub Dugme(ed As DevExpress.XtraEditors.ButtonEdit, Optional i As Integer = 0)
        ed.PerformClick(ed.Properties.Buttons(i))
        Bekle(50)
    End Sub

    ''' <summary>The handle of the first grid row whose column holds the value, -1 when none.</summary>
    Public Function Satir(v As DevExpress.XtraGrid.Views.Grid.GridView, alan As String, deger As Object) As Integer
        For i = 0 To v.DataRowCount - 1
            If v.GetRowCellValue(i, alan).ToString = deger.ToString Then Return i
        Next
        Return -1
    End Function

    ''' <summary>Answers the voucher-type picker the next time it opens with the type of this number.</summary>
    Public Sub TipSecilince(tip As Integer)
        Acilinca(Of DravaLin.FrmBankaFisTipList)(Sub(l)
                                                     l.GridViewFisTipListesi.FocusedRowHandle = Satir(l.GridViewFisTipListesi, "BANFTNO", tip)
                                                     Tus(l.GridControl1, Keys.Enter)
                                                 End Sub)
    End Sub

End Module
