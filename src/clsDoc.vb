Imports System.Collections.ObjectModel
Imports System.Globalization
Imports System.Text

''' <summary>
''' Rapporten: rader i ett teckensnitt med fast bredd, uppdelade på sidor med ett fast antal rader
''' medan de läggs till. Rader som slutar med "@" är rubriker; de skrivs utan "@" och i fetstil.
''' Sida 1 har färre textrader, ovanför dem ritas skissen (SkissYta).
''' </summary>
Public Class clsDoc
    Private Const RaderPerSida As Integer = 56  ' textrader på en sida
    Private Const SkissRader As Integer = 20    ' rader som skissen tar överst på sida 1
    Private Const Typsnitt As String = "Courier New"
    Private Const Teckenhojd As Single = 0.8   ' teckenhöjden i radhöjder, ca 10 pt på A4

    Private m_sidor As New List(Of List(Of String))     ' sidornas rader
    Private m_rubrik As New List(Of List(Of Boolean))   ' True för rubrikrader, parallellt med m_sidor
    Private m_iTabell As Boolean        ' mellan BeginTable och EndTable
    Private m_tabellRubrik As Boolean   ' tabellens rubrik ska skrivas (start eller ny sida)

    Sub New()
        NySida()
    End Sub

#Region "skriva"
    ''' <summary>
    ''' Rapportens titel, som rubrik.
    ''' </summary>
    Public Sub AddRub(ByVal text As String)
        NyRad(text, True)
    End Sub

    Public Sub AddRows(ByVal n As Integer)
        For i = 1 To n
            NyRad("", False)
        Next
    End Sub

    Public Sub AddText(ByVal text As String)
        AddWrite(New String() {"A"}, text)
    End Sub

    ''' <summary>
    ''' En rad efter Fortran-beskrivningarna A, Tn, Fw.d, In och nX. Tn flyttar till kolumn n
    ''' (från 1) och det som följer skriver över texten där. Tal som inte ryms eller inte är
    ''' ändliga ger w stjärnor. Raden slutar vid första beskrivning som saknar värde.
    ''' </summary>
    Public Sub AddWrite(ByVal formats() As String, ByVal ParamArray values() As Object)
        Dim rad As New StringBuilder
        Dim pos As Integer = 0      ' kolumn, från 0
        Dim iv As Integer = 0       ' nästa värde
        Dim bRubrik As Boolean = False

        For Each f As String In formats
            Dim d As String = f.Trim().ToUpperInvariant()
            Dim s As String

            If d.EndsWith("X") Then
                s = New String(" "c, If(d.Length = 1, 1, CInt(d.Substring(0, d.Length - 1))))
            ElseIf d.StartsWith("T") Then
                pos = CInt(d.Substring(1)) - 1
                Continue For
            Else
                If iv >= values.Length Then Exit For
                Dim v As Object = values(iv)
                iv += 1
                Select Case d.Substring(0, 1)
                    Case "A"
                        s = Convert.ToString(v, CultureInfo.InvariantCulture)
                        If s.EndsWith("@") Then
                            s = s.Substring(0, s.Length - 1)
                            bRubrik = True
                        End If
                    Case "F"
                        Dim wd() As String = d.Substring(1).Split("."c)
                        s = Flyttal(v, CInt(wd(0)), CInt(wd(1)))
                    Case "I"
                        s = Heltal(v, CInt(d.Substring(1)))
                    Case Else
                        Throw New ArgumentException("Okänd formatbeskrivning: " & f)
                End Select
            End If

            ' Skriv s från pos, över det som står där
            If rad.Length < pos Then rad.Append(" "c, pos - rad.Length)
            Dim nOver As Integer = Math.Min(s.Length, rad.Length - pos)
            rad.Remove(pos, nOver)
            rad.Insert(pos, s)
            pos += s.Length
        Next

        NyRad(rad.ToString(), bRubrik)
    End Sub

    Public Sub MakeNewPage()
        If m_sidor(m_sidor.Count - 1).Count > 0 Then NySida()
    End Sub
#End Region

#Region "tabeller"
    ''' <summary>
    ''' Börjar en tabell. Ryms inte n rader (rubrik och första raden) på sidan börjar den på en ny
    ''' sida, dit också rubrikrader som står sist på sidan följer med.
    ''' </summary>
    Public Sub BeginTable(ByVal n As Integer)
        Dim sida As List(Of String) = m_sidor(m_sidor.Count - 1)
        If Ledigt() < n AndAlso sida.Count > 0 Then
            Dim rubrik As List(Of Boolean) = m_rubrik(m_rubrik.Count - 1)
            Dim k As Integer = 0    ' rubrikrader sist på sidan
            While k < sida.Count AndAlso rubrik(sida.Count - 1 - k)
                k += 1
            End While
            If k = sida.Count Then k = 0
            Dim flytta As List(Of String) = sida.GetRange(sida.Count - k, k)
            sida.RemoveRange(sida.Count - k, k)
            rubrik.RemoveRange(rubrik.Count - k, k)
            NySida()
            For Each text As String In flytta
                NyRad(text, True)
            Next
        End If
        m_iTabell = True
        m_tabellRubrik = True
    End Sub

    ''' <summary>
    ''' True vid tabellens början och när den har gått över på en ny sida: då skriver anroparen
    ''' rubrikraderna. Det finns bara en rubriknivå, så level används inte.
    ''' </summary>
    Public Function PrintHeading(ByVal level As Integer) As Boolean
        ' En full sida: nästa rad hamnar på en ny sida och rubriken ska stå överst där
        If m_iTabell AndAlso Ledigt() = 0 Then NySida()
        PrintHeading = m_tabellRubrik
        m_tabellRubrik = False
    End Function

    Public Sub EndTable()
        m_iTabell = False
        m_tabellRubrik = False
    End Sub
#End Region

#Region "sidor och utskrift"
    Public ReadOnly Property AntalSidor As Integer
        Get
            Return m_sidor.Count
        End Get
    End Property

    ''' <summary>
    ''' Sidans rader (sida från 1) som de skrivs ut, rubriker utan "@".
    ''' </summary>
    Public ReadOnly Property Rader(ByVal sida As Integer) As ReadOnlyCollection(Of String)
        Get
            Return m_sidor(sida - 1).AsReadOnly()
        End Get
    End Property

    ''' <summary>
    ''' Skissens plats på sida 1: överst i yta, ovanför texten.
    ''' </summary>
    Public Function SkissYta(ByVal yta As Rectangle) As Rectangle
        Return New Rectangle(yta.Left, yta.Top, yta.Width, CInt((SkissRader - 1) * Radhojd(yta)))
    End Function

    ''' <summary>
    ''' Skriver sidan (från 1) i yta med sidnumret längst ned.
    ''' </summary>
    Public Sub SkrivSida(ByVal g As Graphics, ByVal yta As Rectangle, ByVal sida As Integer)
        Dim h As Single = Radhojd(yta)
        Dim y0 As Single = yta.Top + If(sida = 1, SkissRader * h, 0)
        Dim rubrik As List(Of Boolean) = m_rubrik(sida - 1)
        Dim rad As ReadOnlyCollection(Of String) = Rader(sida)

        ' Texten läggs som konturer och fylls, så att den skalas som linjerna: Mono placerar
        ' DrawString-text fel på skrivarens sida.
        Using f As New Font(Typsnitt, 10), p As New Drawing2D.GraphicsPath,
              sf As New StringFormat With {.Alignment = StringAlignment.Center}
            For i = 0 To rad.Count - 1
                p.AddString(rad(i), f.FontFamily, If(rubrik(i), FontStyle.Bold, FontStyle.Regular), Teckenhojd * h,
                            New PointF(yta.Left, y0 + i * h), StringFormat.GenericDefault)
            Next
            p.AddString("Sida " & sida & " (" & AntalSidor & ")", f.FontFamily, FontStyle.Regular, Teckenhojd * h,
                        New RectangleF(yta.Left, yta.Top + (RaderPerSida + 1) * h, yta.Width, h), sf)
            g.FillPath(Brushes.Black, p)
        End Using
    End Sub
#End Region

#Region "privat"
    ''' <summary>
    ''' Lägger raden sist; på en full sida börjar en ny. Tomma rader överst på en sida utelämnas.
    ''' </summary>
    Private Sub NyRad(ByVal text As String, ByVal bRubrik As Boolean)
        If Ledigt() = 0 Then NySida()
        If text = "" AndAlso m_sidor(m_sidor.Count - 1).Count = 0 Then Return
        m_sidor(m_sidor.Count - 1).Add(text)
        m_rubrik(m_rubrik.Count - 1).Add(bRubrik)
    End Sub

    Private Sub NySida()
        m_sidor.Add(New List(Of String))
        m_rubrik.Add(New List(Of Boolean))
        If m_iTabell Then m_tabellRubrik = True
    End Sub

    ''' <summary>
    ''' Lediga rader på sista sidan.
    ''' </summary>
    Private Function Ledigt() As Integer
        Dim n As Integer = If(m_sidor.Count = 1, RaderPerSida - SkissRader, RaderPerSida)
        Return n - m_sidor(m_sidor.Count - 1).Count
    End Function

    ''' <summary>
    ''' Radhöjden: textraderna och två rader för sidnumret delar ytans höjd.
    ''' </summary>
    Private Shared Function Radhojd(ByVal yta As Rectangle) As Single
        Return CSng(yta.Height / (RaderPerSida + 2))
    End Function

    ''' <summary>
    ''' Fw.d: högerställt med punkt som decimaltecken.
    ''' </summary>
    Private Shared Function Flyttal(ByVal v As Object, ByVal w As Integer, ByVal d As Integer) As String
        Dim x As Double
        If Not Tal(v, x) Then Return New String("*"c, w)
        Dim s As String = x.ToString("F" & d, CultureInfo.InvariantCulture)
        If s.Length > w Then Return New String("*"c, w)
        Return s.PadLeft(w)
    End Function

    ''' <summary>
    ''' In: högerställt heltal.
    ''' </summary>
    Private Shared Function Heltal(ByVal v As Object, ByVal w As Integer) As String
        Dim x As Double
        If Not Tal(v, x) Then Return New String("*"c, w)
        Dim s As String = Math.Round(x).ToString("F0", CultureInfo.InvariantCulture)
        If s.Length > w Then Return New String("*"c, w)
        Return s.PadLeft(w)
    End Function

    ''' <summary>
    ''' Värdet som ändligt tal. Single tas via sin kortaste text, så 1.05F blir 1.05 och inte
    ''' 1.0499999523.
    ''' </summary>
    Private Shared Function Tal(ByVal v As Object, ByRef x As Double) As Boolean
        Try
            If TypeOf v Is Single Then
                x = Double.Parse(CSng(v).ToString("R", CultureInfo.InvariantCulture), CultureInfo.InvariantCulture)
            Else
                x = Convert.ToDouble(v, CultureInfo.InvariantCulture)
            End If
        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
            Return False
        End Try
        Return Not (Double.IsNaN(x) OrElse Double.IsInfinity(x))
    End Function
#End Region
End Class
