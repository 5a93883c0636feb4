' Shows up to three alternative solutions taken from the parent form's aKonVariants array. The
' constructor stores the parent and then fills the labels and pictures. Entry 0 supplies the
' window title, and entries 1 to 3 fill the three panels. Each panel gets a picture path from the
' parent's GetMarGraphics. An entry joined with "+" also gets a second picture and longer label
' text.
Option Strict On
Option Explicit On 

Public Class frmVariant

    ''' <summary>
    ''' Set in InitActForm. It supplies the variant strings, the picture lookup and, through
    ''' frmParent.cmbMarType, the currently selected type text.
    ''' </summary>
    Public frmVarParent As frmOut1

    Sub New(ByVal m_Parent As Konsolenberechnung.frmOut1)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Call InitActForm(m_Parent)

    End Sub

    Private Sub InitActForm(ByVal m_Parent As Konsolenberechnung.frmOut1)
        Dim nMaxIndex As Int16 = 0 'Anzahl der Lösungsvarianten 
        Dim i As Int16 = 0
        Dim sKonsType As String
        Dim sPrice As String
        Dim sPictureKons As String
        Dim sPictureMars As String

        Dim sKonstypen() As String

        frmVarParent = m_Parent
        ' In each entry, the first character after trimming is the count and the second is the
        ' type. Entry 0 must therefore have at least two characters, or Substring throws.
        Me.Text = "Alternativen für " & frmVarParent.aKonVariants(0).Trim.Substring(0, 1) & " Konsolen Typ " & frmVarParent.aKonVariants(0).Trim.Substring(1, 1)
        lblVariant1.ForeColor = Color.Red
        lblVariant2.ForeColor = Color.Red
        lblVariant3.ForeColor = Color.Red

        ' The upper bound is the last array index. If only entry 0 exists, the loop does not run.
        ' Entries past index 3 fall into Case Else and are ignored.
        nMaxIndex = CShort(frmVarParent.aKonVariants.GetLength(0) - 1)
        For i = 1 To nMaxIndex

            sKonsType = frmVarParent.aKonVariants(i).Trim
            sPrice = GetPrice(sKonsType)

            ' The whole trimmed entry, including any "+" part, is passed with the combo text. New
            ' Bitmap then loads the returned value as a file path.
            sPictureKons = frmVarParent.GetMarGraphics(frmVarParent.aKonVariants(i).Trim, frmVarParent.frmParent.cmbMarType.Text)
            Select Case i
                Case 1
                    PicVariant1A.SizeMode = PictureBoxSizeMode.StretchImage
                    PicVariant1A.Image = New Bitmap(sPictureKons)
                    ' For the entry "2B+1C", this gives "Konsole Typ B" and then "2 Stück".
                    lblVariant1.Text = "Konsole Typ " & sKonsType.Substring(1, 1) & vbNewLine & sKonsType.Substring(0, 1) & " Stück" & vbNewLine
                    ' If there is a second part after "+", the label is rebuilt with both parts.
                    ' That part is trimmed first, so "2B + 1C" yields type C and count 1.
                    sKonstypen = sKonsType.Split("+"c)
                    If sKonstypen.GetLength(0) > 1 Then
                        'es wird mehr als eine Konsole verwendet
                        lblVariant1.Text = "Konsole Typ " & sKonsType.Substring(1, 1) & vbNewLine & sKonsType.Substring(0, 1) & " Stück +" & vbNewLine & "Konsole Typ " & sKonstypen(1).Trim.Substring(1, 1) & vbNewLine & sKonstypen(1).Trim.Substring(0, 1) & " Stück" & vbNewLine
                        ' Only the second part gets a picture here; any parts beyond the second
                        ' are not shown.
                        sPictureMars = frmVarParent.GetMarGraphics(sKonstypen(1).Trim, frmVarParent.frmParent.cmbMarType.Text)
                        PicVariant1B.SizeMode = PictureBoxSizeMode.StretchImage
                        PicVariant1B.Image = New Bitmap(sPictureMars)
                    End If
                ' Cases 2 and 3 repeat case 1 for their own panel controls.
                Case 2
                    PicVariant2A.SizeMode = PictureBoxSizeMode.StretchImage
                    PicVariant2A.Image = New Bitmap(sPictureKons)
                    lblVariant2.Text = "Konsole Typ " & sKonsType.Substring(1, 1) & vbNewLine & sKonsType.Substring(0, 1) & " Stück" & vbNewLine
                    sKonstypen = sKonsType.Split("+"c)
                    If sKonstypen.GetLength(0) > 1 Then
                        'es wird mehr als eine Konsole verwendet
                        lblVariant2.Text = "Konsole Typ " & sKonsType.Substring(1, 1) & vbNewLine & sKonsType.Substring(0, 1) & " Stück +" & vbNewLine & "Konsole Typ " & sKonstypen(1).Trim.Substring(1, 1) & vbNewLine & sKonstypen(1).Trim.Substring(0, 1) & " Stück" & vbNewLine
                        sPictureMars = frmVarParent.GetMarGraphics(sKonstypen(1).Trim, frmVarParent.frmParent.cmbMarType.Text)
                        PicVariant2B.SizeMode = PictureBoxSizeMode.StretchImage
                        PicVariant2B.Image = New Bitmap(sPictureMars)
                    End If
                Case 3
                    PicVariant3A.SizeMode = PictureBoxSizeMode.StretchImage
                    PicVariant3A.Image = New Bitmap(sPictureKons)
                    lblVariant3.Text = "Konsole Typ " & sKonsType.Substring(1, 1) & vbNewLine & sKonsType.Substring(0, 1) & " Stück" & vbNewLine
                    sKonstypen = sKonsType.Split("+"c)
                    If sKonstypen.GetLength(0) > 1 Then
                        'es wird mehr als eine Konsole verwendet
                        lblVariant3.Text = "Konsole Typ " & sKonsType.Substring(1, 1) & vbNewLine & sKonsType.Substring(0, 1) & " Stück +" & vbNewLine & "Konsole Typ " & sKonstypen(1).Trim.Substring(1, 1) & vbNewLine & sKonstypen(1).Trim.Substring(0, 1) & " Stück" & vbNewLine
                        sPictureMars = frmVarParent.GetMarGraphics(sKonstypen(1).Trim, frmVarParent.frmParent.cmbMarType.Text)
                        PicVariant3B.SizeMode = PictureBoxSizeMode.StretchImage
                        PicVariant3B.Image = New Bitmap(sPictureMars)
                    End If
                Case Else

            End Select

        Next i
    End Sub


    ''' <summary>
    ''' Returns the text between the first "(" and the first ")". For "2B (123.45)", nPos is 4 and
    ''' nlength is 10 - 4 = 6, which gives "123.45".
    ''' </summary>
    Private Function GetPrice(ByVal sInString As String) As String
        Dim sPrice As String = "??????"
        Dim nPos As Integer = 0
        Dim nlength As Integer = 0

        nPos = sInString.IndexOf("(") + 1
        nlength = sInString.IndexOf(")") - nPos
        ' If there is no "(", nPos is 0. If ")" comes first or directly after "(", nlength is not
        ' positive. In both cases the placeholder is returned.
        If nPos > 0 And nlength > 0 Then
            sPrice = sInString.Substring(nPos, nlength)
        End If
        Return sPrice
    End Function

End Class
