Imports System.Net
Imports System.Runtime.InteropServices

''' <summary> 
''' Collection of globally available functions 
''' </summary> 
Module mUtils
    Private Declare Function LockWindowUpdate Lib "user32.dll" (ByVal hWndLock As IntPtr) As Boolean
    ''' <summary>
    ''' Returns the short form of the copyright information as string (without line break).
    ''' </summary>
    ''' <returns>(String) short copyright information (e.g. RELOADA v1.1.1.1)</returns>
    Public Function copyright_kurz() As String
        Return My.Application.Info.ProductName & " v" & Windows.Forms.Application.ProductVersion
    End Function

    ''' <summary>
    ''' Returns the long form of the copyright information as string with line breaks.
    ''' The long form consists of application name, version and copying information.
    ''' </summary>
    ''' <returns>(String) long copyright information (with line breaks).</returns>
    ''' <example>  The return value is like this:
    ''' <code>Ladedatenverwaltung - Version 1.1.1.1 - Company </code></example>
    Public Function copyright_ausdruck() As String
        Return My.Application.Info.ProductName & " - " & "Version " & Windows.Forms.Application.ProductVersion & " - " & My.Application.Info.CompanyName
    End Function

    ''' <summary>
    ''' Display the copyright and version information in as string without line break or with line breaks
    ''' </summary>
    ''' <param name="PMumbruch">(Boolean) parameter to specify whether the information is output with or without a line break, default value = false.</param>
    ''' <returns>(String)long / short copyright information. </returns>
    Public Function copyright(Optional PMumbruch As Boolean = False) As String
        Dim copy As String
        copy = My.Application.Info.ProductName
        If PMumbruch = True Then
            copy = copy & vbNewLine
        Else
            copy = copy & " - "
        End If
        copy = copy & "Version " & Windows.Forms.Application.ProductVersion
        If PMumbruch = True Then
            copy = copy & vbNewLine & vbNewLine
        Else
            copy = copy & " - "
        End If
        copy = copy & My.Application.Info.Copyright
        Return copy
    End Function

    ''' <summary>
    ''' Starts the browser with the specified donation link. 
    ''' </summary>
    Public Sub paypal()
        Dim paypal_url As String
        paypal_url = ""
        paypal_url += "https://www.paypal.com/cgi-bin/webscr"
        paypal_url += "?cmd=_donations"
        paypal_url += "&business=office@vendor.example"
        paypal_url += "&lc=AT"
        paypal_url += "&item_name=RELOADA"
        paypal_url += "&item_number=Spende fuer Ladedatenverwaltung"
        paypal_url += "&currency_code=EUR"
        paypal_url += "&bn=PP%2dDonationsBF"
        ' On .NET Framework, Process.Start with a URL goes through the shell, so the default
        ' browser opens it.
        Process.Start(paypal_url)
    End Sub
    Public Sub reloadaMobile()
        Dim url As String
        url = "https://apps.apple.com/us/app/reloada/idYOUR_APP_ID"
        ' The store page opens in the default browser, the same way as the donation link.
        Process.Start(url)
    End Sub
    ''' <summary>
    ''' Enumeration for the selection of the converter. 
    ''' </summary>
    ''' <remarks> Attention: These converter currently only apply to the input and output values.
    ''' They do not apply to the values stored in the database.
    ''' </remarks>
    Public Enum converter
        ''' <summary>
        ''' Only konvertiere reads these values. The temperature members need an offset as well as a
        ''' factor, so they are handled outside the factor table.
        ''' </summary>
        convert_gramm_to_grain = 10
        convert_grain_to_gramm = 11
        convert_lb_kg = 12
        convert_kg_lb = 13
        convert_ftlbs_mkg = 20
        convert_ftlbs_j = 21
        convert_j_ftlbs = 22
        convert_Ns_lbs = 23
        convert_ms_to_fps = 110
        convert_fps_to_ms = 111
        convert_m_to_yard = 510
        convert_yard_to_m = 511
        convert_inch_mm = 520
        convert_mm_inch = 521
        convert_celsius_fahrenheit = 610
        convert_fahrenhein_celsius = 611
        convert_hPa_inHg = 710
        convert_inHg_hPa = 711
    End Enum
    Public Enum atmo_typ
        keine = 0
        standard_icao = 10
        standard_metro = 20
        freie_eingabe = 100
    End Enum
    ''' <summary>
    ''' Checks whether a string is empty or contains only spaces. 
    ''' </summary>
    ''' <param name="TextBox ">(String) Text whose content is to be checked.</param>
    ''' <returns>boolean value (true / false). 
    ''' Returns true if the string content is empty (" ") </returns>
    ''' <remarks>It checks whether the TextBox.Text field contains spaces or is empty.
    ''' If the entry consists of spaces or the field is empty one returns the value "true".
    ''' </remarks>
    Public Function leerstring(PMtextbox As Windows.Forms.TextBox) As Boolean
        Return leerstring(PMtextbox.Text)
        ' O.K.
    End Function
    ''' <summary>
    ''' Nothing, "" and whitespace-only text (spaces, tabs) all count as empty.
    ''' </summary>
    Public Function leerstring(PMtext As String) As Boolean
        If PMtext Is Nothing Then
            Return True
        Else
            ' O.K.
            If PMtext.Trim().Length = 0 Then
                Return True
            Else
                ' O.K.
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' Converts a string to a double variable
    ''' </summary>
    ''' <param name="pmtext ">(String) Input value 
    ''' </param>
    ''' <returns>pmtext (Double) as double value, If the conversion failed the value returned is 0.0.</returns>
    ''' <example> pmtext: "abcd" pmrueckgabe=0.0
    ''' </example>
    ''' <example> pmtext: "2.5" pmrueckgabe=2.5
    ''' </example>
    Public Function zval(PMtextbox As Windows.Forms.TextBox) As Double
        Return zval(PMtextbox.Text)
        ' O.K.
    End Function
    Public Function zval(PMtext As String) As Double
        ' IsNumeric and CDbl use the current culture, so under a German locale "2,5" gives 2.5.
        ' Nothing or unparsable text gives 0, which the caller cannot tell apart from a real "0".
        If IsNumeric(PMtext) = True Then
            ' O.K.
            Return CDbl(PMtext)
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Secure division against division by 0
    ''' </summary>
    ''' <param name="pmpara1 ">Input value 
    ''' </param> 
    ''' <param name="pmpara2 ">Input value 
    ''' </param>
    ''' <returns>Quotient of the inputs or 0 </returns>
    Public Function zdiv(PMpara1 As Double, PMpara2 As Double) As Double
        Try
            ' A zero divisor returns 0 instead of Infinity or NaN, e.g. zdiv(5, 0) = 0.
            If PMpara2 = 0 Then
                Return 0
            Else
                ' O.K.
                Return PMpara1 / PMpara2
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Unit conversion of a declared input value using the declared conversion factor
    ''' </summary>
    ''' <param name="pmconverter ">Conversion factor 
    ''' </param> 
    ''' <param name="pmwert ">Input value 
    ''' </param>
    ''' <returns> Return value (DOUBLE), input value multiplied with the conversion factor</returns>
    Public Function konvertiere(PMconverter As mUtils.converter, ByVal PMwert As Double) As Double
        Dim faktor As Double
        Dim value As Double
        value = PMwert
        ' Each case sets only the factor; the single multiply at the end applies it. Example: 100
        ' grain * 0.0648 = 6.48 g.
        Select Case PMconverter
            Case mUtils.converter.convert_gramm_to_grain
                faktor = 15.4321
            Case mUtils.converter.convert_grain_to_gramm
                faktor = 0.0648
            Case mUtils.converter.convert_lb_kg
                faktor = 0.453592
            Case mUtils.converter.convert_kg_lb
                faktor = 2.20462
            Case mUtils.converter.convert_ftlbs_mkg
                faktor = 0.139114196
            Case mUtils.converter.convert_ftlbs_j
                faktor = 1.3557805
            Case mUtils.converter.convert_j_ftlbs
                faktor = 0.737554
            Case mUtils.converter.convert_Ns_lbs
                faktor = 0.224808942860181
            Case mUtils.converter.convert_ms_to_fps
                faktor = 3.2808
            Case mUtils.converter.convert_fps_to_ms
                faktor = 0.3048
            Case mUtils.converter.convert_m_to_yard
                faktor = 1.0936
            Case mUtils.converter.convert_yard_to_m
                faktor = 0.9144
            Case mUtils.converter.convert_inch_mm
                faktor = 25.4
            Case mUtils.converter.convert_mm_inch
                faktor = 0.03937
            Case mUtils.converter.convert_hPa_inHg
                faktor = 0.0295299830714
            Case mUtils.converter.convert_inHg_hPa
                faktor = 33.8637526
            ' Temperatures are converted here and then multiplied by 1. Example: 20 °C * 1.8 + 32
            ' = 68 °F. An undefined converter value also gets factor 1 and returns the input
            ' unchanged.
            Case Else
                If PMconverter = mUtils.converter.convert_celsius_fahrenheit Then
                    value = (PMwert * 1.8) + 32
                ElseIf PMconverter = mUtils.converter.convert_fahrenhein_celsius Then
                    value = (PMwert - 32) / 1.8
                End If
                faktor = 1
        End Select
        value = value * faktor
        Return value
    End Function
    Public Function hdd_id() As String
        hdd_id = ""
    End Function
    Public Function bild_anpassen(PMbild As Image, PMmaxgroesse As Integer) As Image
        Dim neu_height As Integer
        Dim neu_width As Integer
        neu_height = PMmaxgroesse
        neu_width = PMmaxgroesse
        Dim bb As Double
        ' The longer side is set to PMmaxgroesse and the shorter side keeps the aspect ratio. A
        ' 400x200 image with max 100 gives bb = 2 and a result of 100x50. A 200x400 image gives bb
        ' = 0.5 and a result of 50x100.
        bb = PMbild.Width / PMbild.Height
        If bb > 1 Then
            ' The Double result is rounded when it is stored in the Integer.
            neu_height = neu_height / bb
        Else
            neu_width = neu_width * bb
        End If
        ' scale the given image to a new image with neu_width x neu_height
        ' and return image to calling function
        Dim scaledImage As Bitmap
        ' The returned bitmap is a new object; the caller owns it and disposes of it. PMbild is
        ' only read.
        scaledImage = New Bitmap(neu_width, neu_height)
        Using g As Graphics = Graphics.FromImage(scaledImage)
            g.InterpolationMode = Drawing2D.InterpolationMode.High
            g.DrawImage(PMbild, New Rectangle(0, 0, neu_width, neu_height))
        End Using
        Return scaledImage
    End Function
    Public Sub einfrieren(ByRef PMfrom As Form, ByVal PMeinfrieren As Boolean)
        If PMeinfrieren = True Then
            ' Windows allows only one window to be locked at a time. Locking a second form fails
            ' while the first is still locked.
            Call LockWindowUpdate(PMfrom.Handle)
        Else
            ' Passing 0 releases the lock, so every freeze needs a matching unfreeze or the form
            ' stops repainting.
            Call LockWindowUpdate(0)
        End If
    End Sub
    ''' <summary>
    ''' Rounding function depending on the number of decimal places 
    ''' </summary>
    ''' <param name="pMwert ">Input value (DOUBLE) 
    ''' </param> 
    ''' <param name="pManzNK ">Number of decimal places
    ''' </param>
    ''' <returns>Input value (DOUBLE), rounded to amount of decimal places</returns> 
    Public Function runden(ByVal PMwert As Double, ByVal PManzNK As Integer) As Double
        ' Math.Round rounds a midpoint to even by default, e.g. runden(2.5, 0) = 2 and runden(3.5,
        ' 0) = 4. PManzNK must be between 0 and 15.
        Return Math.Round(PMwert, PManzNK)
    End Function

    ''' <summary>
    ''' Formating of a double value with the specified num. of decimal places
    ''' </summary>
    ''' <param name="PMwert ">Input value (Double) 
    ''' </param> 
    ''' <param name="PManzNK ">Num. of decimal places (Integer) 
    ''' </param>
    ''' <returns>STRING. Input value, formatted with specified #decimal places </returns>
    Public Function zformat(ByVal PMwert As Double, ByVal PManzNK As Integer) As String
        ' Builds a format such as "{0:f2}", so 3.14159 becomes "3.14". The decimal separator
        ' follows the current culture.
        Return String.Format("{0:f" & PManzNK & "}", PMwert)
        ' O.K.
    End Function

    ''' <summary>
    ''' Sets the icon depending on the content of the note. 
    ''' </summary>
    ''' <param name="PMbutton ">Button in the toolstrip. 
    ''' </param> 
    ''' <param name="PMtext ">(String) notice content 
    ''' </param>
    ''' <param name="PMiconKlein ">(boolean) Size of the icon (16 x 16 or 22 x 22)
    ''' </param>
    Public Sub check_notiz(ByRef PMbutton As ToolStripButton, PMtext As String, PMiconKlein As Boolean)
        ' Nothing or whitespace-only text shows the plain icon; any other text shows the template
        ' icon. The Button overload keeps the same rule, so change both together.
        If PMtext Is Nothing Then
            If PMiconKlein = True Then
                ' O.K.
                PMbutton.Image = My.Resources.project_development_16
            Else
                PMbutton.Image = My.Resources.project_development_22
            End If
        Else
            ' O.K.
            If PMtext.Trim().Length = 0 Then
                If PMiconKlein = True Then
                    ' O.K.
                    PMbutton.Image = My.Resources.project_development_16
                Else
                    PMbutton.Image = My.Resources.project_development_22
                End If
            Else
                ' O.K.
                If PMiconKlein = True Then
                    ' O.K.
                    PMbutton.Image = My.Resources.project_development_new_template_16
                Else
                    PMbutton.Image = My.Resources.project_development_new_template_22
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets the icon depending on the content of the note. 
    ''' </summary>
    ''' <param name="PMbutton ">Button in the toolstrip. 
    ''' </param> 
    ''' <param name="PMtext ">(String) notice content 
    ''' </param>
    ''' <param name="PMiconKlein ">(boolean) Size of the icon (16 x 16 or 22 x 22)
    ''' </param>
    Public Sub check_notiz(ByRef PMbutton As Button, PMtext As String, PMiconKlein As Boolean)
        ' Same rule as the ToolStripButton overload.
        If PMtext Is Nothing Then
            If PMiconKlein = True Then
                ' O.K.
                PMbutton.Image = My.Resources.project_development_16
            Else
                PMbutton.Image = My.Resources.project_development_22
            End If
        Else
            ' O.K.
            If PMtext.Trim().Length = 0 Then
                If PMiconKlein = True Then
                    ' O.K.
                    PMbutton.Image = My.Resources.project_development_16
                Else
                    PMbutton.Image = My.Resources.project_development_22
                End If
            Else
                ' O.K.
                If PMiconKlein = True Then
                    ' O.K.
                    PMbutton.Image = My.Resources.project_development_new_template_16
                Else
                    PMbutton.Image = My.Resources.project_development_new_template_22
                End If
            End If
        End If
    End Sub
    Public Sub check_update()
        Dim ret As String
        ret = ""
        Dim myProdV, aktV As Version
        Dim url As String
        url = ""

        url = "http://www.vendor.example/downloads/reloada/aktvers.txt"

        Using client As New WebClient
            Try
                ret = client.DownloadString(url)

                myProdV = New Version(Application.ProductVersion)
                aktV = New Version(ret)
                ' Version compares each part as a number, so 1.10 counts as newer than 1.9.
                If aktV > myProdV Then
                    ' "XXXX" in the message text is replaced with the newer version number.
                    If MsgBox(mTexte.Mytexte.neues_update.Replace("XXXX", aktV.ToString), MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Process.Start("http://www.vendor.example/reloada/")
                    Else
                        ' do nothing
                    End If
                Else
                    ' An equal or older online version reports that no update is available.
                    MsgBox(mTexte.Mytexte.kein_update, MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                ' Try again next time
            End Try
        End Using
    End Sub
End Module
