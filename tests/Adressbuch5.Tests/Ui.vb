Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports System.Windows.Forms
Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs the program's own code on one UI thread, as the program does, and answers the modal
' dialogs it opens in the order the test queues the answers.
Friend Module Ui
    Private kontext As SynchronizationContext
    Private ReadOnly warteschlange As New Queue(Of Action(Of Form))
    Private ReadOnly beantwortet As New HashSet(Of Form)
    ''' <summary>The texts of every dialog answered, in order: title, message, and each control's text.</summary>
    Friend ReadOnly Dialoge As New List(Of String)
    Private WithEvents Wächter As System.Windows.Forms.Timer

    Sub Run(arbeit As Action)
        If kontext Is Nothing Then
            Dim bereit As New ManualResetEvent(False)
            Dim faden As New Thread(
                Sub()
                    Application.EnableVisualStyles()
                    kontext = New WindowsFormsSynchronizationContext()
                    SynchronizationContext.SetSynchronizationContext(kontext)
                    Wächter = New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                    bereit.Set()
                    Application.Run()
                End Sub) With {.IsBackground = True}
            faden.SetApartmentState(ApartmentState.STA)
            faden.Start()
            bereit.WaitOne()
        End If
        Dim fehler As Exception = Nothing
        Dim fertig As New ManualResetEvent(False)
        kontext.Post(Sub()
                         Try
                             arbeit()
                         Catch ex As Exception
                             fehler = ex
                         Finally
                             fertig.Set()
                         End Try
                     End Sub, Nothing)
        If Not fertig.WaitOne(120000) Then Throw New TimeoutException("UI work did not finish")
        If fehler IsNot Nothing Then ExceptionDispatchInfo.Capture(fehler).Throw()
    End Sub

    ''' <summary>A fresh start: no registry values, default settings, no open windows, no queued answers.</summary>
    Function Start(Optional sprache As String = Nothing, Optional datei As String = Nothing) As Global.Adressbuch5.Adressbuch5
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        warteschlange.Clear()
        Dialoge.Clear()
        Registry.CurrentUser.DeleteSubKeyTree("Software\Mellezo\Adressbuch", False)
        If sprache IsNot Nothing Then Registry.SetValue(Schlüssel, "Sprache", sprache)
        If datei IsNot Nothing Then Registry.SetValue(Schlüssel, "Dateiname", datei)
        Global.Adressbuch5.My.MySettings.Default.Reset()
        Return Öffnen()
    End Function

    Friend Const Schlüssel = "HKEY_CURRENT_USER\Software\Mellezo\Adressbuch"

    ''' <summary>Opens the main window through My.Forms and lets its Shown handler run.</summary>
    Function Öffnen() As Global.Adressbuch5.Adressbuch5
        Dim fenster = Global.Adressbuch5.My.MyProject.Forms.Adressbuch5
        fenster.Show()
        Warten()
        Return fenster
    End Function

    ''' <summary>A new file name in the temporary folder, e.g. NeueDatei(".txt").</summary>
    Function NeueDatei(endung As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & endung)
    End Function

    ''' <summary>Raises a control's event as the mouse does, e.g. Löse(f.Label4, "Click").</summary>
    Sub Löse(c As Control, was As String)
        GetType(Control).GetMethod("On" & was, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Sub Warten(Optional ms As Integer = 300)
        Dim ende = Date.Now.AddMilliseconds(ms)
        Do While Date.Now < ende
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Queues the answers for the next modal dialogs.</summary>
    Sub Antworten(ParamArray neue As Action(Of Form)())
        For Each a In neue
            warteschlange.Enqueue(a)
        Next
    End Sub

    Private Sub Wächter_Tick(sender As Object, e As EventArgs) Handles Wächter.Tick
        beantwortet.RemoveWhere(Function(x) Not x.Visible)
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Modal AndAlso f.Visible AndAlso Not beantwortet.Contains(f) Then
                beantwortet.Add(f)
                Dialoge.Add(Beschreibung(f))
                If warteschlange.Count > 0 Then
                    warteschlange.Dequeue()(f)
                Else
                    f.Close()
                End If
            End If
        Next
    End Sub

    Function Beschreibung(f As Control) As String
        Dim text = f.Text
        Dim nachricht = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If nachricht IsNot Nothing Then text &= "|" & CStr(nachricht.GetValue(f))
        For Each c As Control In f.Controls
            text &= "|" & Beschreibung(c)
        Next
        Return text
    End Function

    Function Alle(Of T As Control)(f As Control) As List(Of T)
        Dim liste As New List(Of T)
        For Each c As Control In f.Controls
            If TypeOf c Is T Then liste.Add(CType(c, T))
            liste.AddRange(Alle(Of T)(c))
        Next
        Return liste
    End Function

    ''' <summary>Clicks the dialog's button whose caption is one of the given texts.</summary>
    Function Drücke(ParamArray texte As String()) As Action(Of Form)
        Return Sub(f) Alle(Of Button)(f).First(Function(b) texte.Contains(b.Text.Replace("&", ""))).PerformClick()
    End Function

    ''' <summary>Names the file in a file dialog and confirms it.</summary>
    Function Datei(pfad As String) As Action(Of Form)
        Return Sub(f)
                   Alle(Of ComboBox)(f).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = pfad
                   Drücke("Open", "Save")(f)
               End Sub
    End Function

    ''' <summary>Types the answer into the dialog's first text box and confirms it.</summary>
    Function Eingabe(antwort As String) As Action(Of Form)
        Return Sub(f)
                   Alle(Of TextBox)(f).First().Text = antwort
                   Drücke("OK")(f)
               End Sub
    End Function
End Module
