Imports Microsoft.VisualBasic
Imports System.Web.UI.WebControls
Imports System.Drawing
Imports System.Web
Imports System.Web.UI
Imports System.IO
Imports Microsoft.Win32
Imports System.IO.File
Imports System.Web.UI.HtmlControls
Imports System.Text
Imports System.Net.Mail
Imports System.Data.OleDb
Imports System.Xml.Serialization
Imports System.Security.Cryptography
Imports VB = Microsoft.VisualBasic
Imports garnerex.VO


''' <summary>
''' Holds page helpers used by the web forms: message boxes built from server controls, drop-down
''' filling, GridView export to an Excel-readable HTML table, image resizing, report-to-PDF output,
''' Spanish amount wording, error logging and unit conversions. Instance members are reached through
''' the shared instance that ejecuta returns, while Export and PrepareControlForExport are shared
''' and need no instance.
''' </summary>
Public Class sFuncionamientoPaginas
    Implements Dralemex.iFuncionamientoDralemex

    ''' <summary>
    ''' Holds the single instance that ejecuta hands out. It is created on the first request and
    ''' then kept for the life of the application domain.
    ''' </summary>
    Private Shared miEjecuta As sFuncionamientoPaginas
    ''' <summary>
    ''' Protected, so outside code cannot create instances and must go through ejecuta; derived
    ''' classes can still call it.
    ''' </summary>
    Protected Sub New()

    End Sub

    ''' <summary>
    ''' Returns the shared instance, creating it only when the field is still Nothing, so every
    ''' later call gets the same object.
    ''' </summary>
    Public Shared Function ejecuta() As sFuncionamientoPaginas
        If (miEjecuta Is Nothing) Then
            miEjecuta = New sFuncionamientoPaginas
        End If
        Return miEjecuta
    End Function

    ''' <summary>
    ''' Fills ddl with one item per qualifying column of gv, using the header as the text and the
    ''' column's DataField as the value, so the selected value names the data field behind the
    ''' chosen column. Existing items are cleared first, so repeated calls do not duplicate entries.
    ''' </summary>
    Public Sub llenarDdlBusqueda(ByRef ddl As DropDownList, ByVal gv As GridView)

        ddl.Items.Clear()
        'recorremos las columnas
        For i As Integer = 0 To gv.Columns.Count - 1
            ' The type test compares the exact runtime type name. Columns of types derived from
            ' BoundField (such as CheckBoxField), template columns and button columns are
            ' therefore skipped, as are columns with an empty header.
            If (gv.Columns(i).GetType().Name = "BoundField" And gv.Columns(i).HeaderText <> "") Then
                ' The implicit conversion to BoundField only runs after the name test above has
                ' matched, so it cannot fail here.
                Dim bf As BoundField = gv.Columns(i)
                'agregamos los nombres de las columnas como item
                ddl.Items.Add(New ListItem(gv.Columns(i).HeaderText, bf.DataField))
            End If
        Next
    End Sub

    Public Function quitarQueryInjection(ByVal str As String) As String
        Return str.Replace("/*", "").Replace("--", "").Replace("*/", "").Replace("//", "/")
    End Function
    ''' <summary>
    ''' Adds an absolutely positioned label holding the message text straight into pag.Controls. pag
    ''' is typed Object, so Controls is resolved at run time and any object that exposes a Controls
    ''' collection works. top and left are pixel offsets where -1 selects the defaults of 6px and
    ''' 630px; for example, top=20 with left=-1 places the label 20px down and 630px across.
    ''' </summary>
    Public Sub mensaje(ByVal pag As Object, ByVal mensaje As oMensaje, Optional ByVal top As Integer = -1, Optional ByVal left As Integer = -1)
        Dim msjAlerta As New Label
        With msjAlerta
            .Text = mensaje.Mensaje
            .Style("position") = "absolute"
            .Style("z-index") = "1001"
            .Style("font-size") = "7.5pt"
            If top = -1 Then
                .Style("top") = "6px"
            Else
                .Style("top") = top & "px"
            End If
            If left = -1 Then
                .Style("left") = "630px"
            Else
                .Style("left") = left & "px"
            End If
            ' Alarma and Fallo share the red colour. Any type not listed leaves the label in the
            ' page's default colour.
            Select Case mensaje.idtipoMensaje
                Case oMensaje.tipoMensaje.Alarma, oMensaje.tipoMensaje.Fallo
                    .Style("color") = "#ED1C24"
                Case oMensaje.tipoMensaje.Alerta
                    .Style("color") = "#FF9966"
                Case oMensaje.tipoMensaje.Confirmacion
                    .Style("color") = "#33CC33"
            End Select

        End With

        ' The label gets no ID, so each call appends another label rather than replacing an
        ' earlier one.
        pag.Controls.Add(msjAlerta)


    End Sub

    ''' <summary>
    ''' Builds a fixed-position message box and appends it to div. The box is an outer div holding a
    ''' one-row table with an icon cell and a text cell. Clicking the icon runs the client function
    ''' quitaError, which the page has to provide. Any exception during building is caught and
    ''' ignored, so a failure simply shows no message.
    ''' </summary>
    Public Sub mensajeIAM(ByVal div As HtmlControl, ByVal mensaje As oMensaje, Optional ByVal top As Integer = -1, Optional ByVal left As Integer = -1, Optional ByVal pantNegra As Boolean = False)
        Try
            ' The container is emptied only when it already holds a control with ID "divMsg".
            ' Otherwise the new box is added next to whatever the container already has.
            If div.FindControl("divMsg") IsNot Nothing Then
                div.Controls.Clear()
            End If

            Dim divPrim As New HtmlGenericControl("div")
            With divPrim
                .ID = "imgMsg"
                .Style("background-image") = "/iam/img/mensajes_alerta.png"
                .Style("position") = "fixed"
                .Style("height") = "68px"
                .Style("width") = "219px"
                .Style("left") = "890px"
                .Style("top") = "5px"
                .Style("z-index") = "6001"

            End With

            Dim tbl As New HtmlGenericControl("table")
            With tbl
                .ID = "tabla_msg"
                .Style("width") = "215px;"
                .Style("height") = "100%"
                .Style("text-align") = "center"
                .Attributes.Add("cellpadding", "2")
                .Style("position") = "absolute"
                .Style("top") = "0px"
                .Style("z-index") = "6001"

                .Attributes.Add("runat", "server")
            End With

            Dim tr As New HtmlGenericControl("tr")
            Dim td As New HtmlGenericControl("td")
            Dim td_icon As New HtmlGenericControl("td")
            With td_icon
                .Style("width") = "40px"
            End With
            With td
                .Attributes.Add("aling", "left")
                .Attributes.Add("vAling", "middle")
            End With
            Dim lbl_mensaje As New Label
            With lbl_mensaje
                .ID = "lbl__mensaje"
                .Text = mensaje.Mensaje
                .Style("z-index") = "6001"
                .Style("font-size") = "8.5pt"
            End With
            ' agregaPantalla takes an HtmlGenericControl while div is declared as HtmlControl, so
            ' the argument is converted at run time. A container of another HtmlControl type
            ' throws here, and the Try block then drops the whole message.
            If pantNegra Then
                agregaPantalla(div)
            End If

            Dim img_cerrar As New HtmlImage()
            With img_cerrar
                .ID = "imgMsgA"
            End With
            ' Every branch sets the same text colour and bold weight; only the icon changes.
            ' Unknown types get the same star icon as Confirmacion.
            Select Case mensaje.idtipoMensaje
                Case oMensaje.tipoMensaje.Alarma, oMensaje.tipoMensaje.Fallo
                    img_cerrar.Src = "/iam/img/error.png"
                    lbl_mensaje.Style("color") = "#2c6678"
                    lbl_mensaje.Font.Bold = True
                Case oMensaje.tipoMensaje.Alerta
                    img_cerrar.Src = "/iam/img/alerta.png"
                    lbl_mensaje.Style("color") = "#2c6678"
                    lbl_mensaje.Font.Bold = True
                Case oMensaje.tipoMensaje.Confirmacion
                    img_cerrar.Src = "/iam/img/estrella.png"
                    lbl_mensaje.Style("color") = "#2c6678"
                    lbl_mensaje.Font.Bold = True

                Case Else
                    img_cerrar.Src = "/iam/img/estrella.png"
                    lbl_mensaje.Style("color") = "#2c6678"
                    lbl_mensaje.Font.Bold = True
            End Select

            With img_cerrar
                .Style("position") = "relative"
                .Style("z-index") = "6001"
                .Attributes.Add("onclick", "javascript:quitaError();")

            End With
            td_icon.Controls.Add(img_cerrar)
            td.Controls.Add(lbl_mensaje)
            tr.Controls.Add(td_icon)
            tr.Controls.Add(td)
            tbl.Controls.Add(tr)
            divPrim.Controls.Add(tbl)

            ' Nothing is attached to div until this last step, so an exception earlier leaves div
            ' unchanged apart from the optional clear and overlay.
            div.Controls.Add(divPrim)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same build sequence as mensajeIAM, but the table itself carries the position and colours: it
    ''' is anchored 1px from the bottom and 30% from the left. Each message type gets its own
    ''' border, background and text colour. The icon paths are relative, so they resolve against the
    ''' folder of the requesting page.
    ''' </summary>
    Public Sub mensajeCSC(ByVal div As HtmlControl, ByVal mensaje As oMensaje, Optional ByVal top As Integer = -1, Optional ByVal left As Integer = -1, Optional ByVal pantNegra As Boolean = False)
        Try

            If div.FindControl("divMsg") IsNot Nothing Then
                div.Controls.Clear()
            End If

            Dim divPrim As New HtmlGenericControl("div")
            With divPrim
                .ID = "imgMsg"

            End With

            Dim tbl As New HtmlGenericControl("table")
            With tbl
                .ID = "tabla_msg"
                .Style("width") = "400px;"
                .Style("left") = "30%;"
                .Style("marginLeft") = "-200px;"
                .Style("position") = "absolute"
                .Style("bottom") = "1px"
                .Style("z-index") = "9001"
                .Style("text-align") = "left"
                .Attributes.Add("runat", "server")
                .Style("border-style") = "solid"
                .Style("border-width") = "1px"
                .Style("border-Radius") = "5px"
                .Style("border-spacing") = "0"
            End With

            Dim tr As New HtmlGenericControl("tr")
            Dim td As New HtmlGenericControl("td")
            Dim td_icon As New HtmlGenericControl("td")
            With td_icon
                .Style("width") = "35px"
            End With
            With td
                .Attributes.Add("width", "400px")
                .Attributes.Add("border-Width", "1px")
            End With
            Dim lbl_mensaje As New Label
            With lbl_mensaje
                .ID = "lbl__mensaje"
                .Text = mensaje.Mensaje
                .Style("position") = "relative"
                .Style("top") = "0px"
                .Style("left") = "10px"
                .Style("font-size") = "11pt"
                .Style("font-Family") = "Calibri"
                .Style("font-weight") = "bold"

            End With
            If pantNegra Then
                agregaPantalla(div)
            End If
            Dim img_cerrar As New HtmlImage()
            With img_cerrar
                .ID = "imgMsgA"
            End With
            ' Unlike the other builders, Alarma and Fallo differ here: Alarma uses the amber
            ' palette and Fallo the red one. Alerta is blue, and Confirmacion and unknown types
            ' are green.
            Select Case mensaje.idtipoMensaje

                Case oMensaje.tipoMensaje.Alarma
                    img_cerrar.Src = "../../Images/Valid/alerta.png"
                    tbl.Style("border-color") = "#C09853"
                    tbl.Style("background-color") = "#FCF8E3"
                    lbl_mensaje.Style("color") = "#C09853"

                Case oMensaje.tipoMensaje.Fallo
                    img_cerrar.Src = "../../Images/valid/error.png"
                    tbl.Style("border-color") = "#B94A48"
                    tbl.Style("background-color") = "#F2DEDE"
                    lbl_mensaje.Style("color") = "#B94A48"

                Case oMensaje.tipoMensaje.Alerta
                    img_cerrar.Src = "../../Images/valid/info.png"
                    tbl.Style("border-color") = "#3A87AD"
                    tbl.Style("background-color") = "#D9EDF7"
                    lbl_mensaje.Style("color") = "#3A87AD"


                Case oMensaje.tipoMensaje.Confirmacion
                    img_cerrar.Src = "../../Images/valid/aceptar.png"
                    tbl.Style("border-color") = "#468847"
                    tbl.Style("background-color") = "#DFF0D8"
                    lbl_mensaje.Style("color") = "#468847"

                Case Else
                    img_cerrar.Src = "../../Images/valid/aceptar.png"
                    tbl.Style("border-color") = "#468847"
                    tbl.Style("background-color") = "#DFF0D8"
                    lbl_mensaje.Style("color") = "#468847"
            End Select

            With tbl
                .Style("opacity") = "1.0"
            End With


            With img_cerrar
                .Style("position") = "relative"
                .Style("height") = "23px"
                .Style("width") = "23px"
                .Style("left") = "9px"
                .Style("top") = "3px"
                .Attributes.Add("onclick", "javascript:quitaError();")

            End With
            td_icon.Controls.Add(img_cerrar)
            td.Controls.Add(lbl_mensaje)
            tr.Controls.Add(td_icon)
            tr.Controls.Add(td)
            tbl.Controls.Add(tr)
            divPrim.Controls.Add(tbl)

            div.Controls.Add(divPrim)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same build sequence as mensajeIAM, drawn as a 500px white bordered strip fixed 5px from the
    ''' top and 145px from the left. Errors and alerts appear in red, confirmations and unknown
    ''' types in navy, with icons taken from the /mater/img folder.
    ''' </summary>
    Public Sub mensajeMAT(ByVal div As HtmlControl, ByVal mensaje As oMensaje, Optional ByVal top As Integer = -1, Optional ByVal left As Integer = -1, Optional ByVal pantNegra As Boolean = False)
        Try
            If div.FindControl("divMsg") IsNot Nothing Then
                div.Controls.Clear()
            End If

            Dim divPrim As New HtmlGenericControl("div")
            With divPrim
                .ID = "imgMsg"
                .Style("position") = "fixed"
                .Style("height") = "18px"
                .Style("width") = "500px"
                .Style("left") = "145px"
                .Style("top") = "5px"
                .Style("border-style") = "solid"
                .Style("border-width") = "1px"
                .Style("border-color") = "#999999"
                .Style("background-color") = "White"
                .Style("z-index") = "6001"

            End With

            Dim tbl As New HtmlGenericControl("table")
            With tbl
                .ID = "tabla_msg"
                .Style("width") = "500px;"
                .Style("height") = "100%"
                .Style("text-align") = "left"
                .Style("position") = "absolute"
                .Attributes.Add("cellpadding", "1")
                .Style("top") = "0px"
                .Style("z-index") = "6001"
                .Attributes.Add("runat", "server")
            End With

            Dim tr As New HtmlGenericControl("tr")
            Dim td As New HtmlGenericControl("td")
            Dim td_icon As New HtmlGenericControl("td")
            With td_icon
                .Style("width") = "20px"

            End With
            With td
                .Attributes.Add("aling", "left")
                .Attributes.Add("vAling", "top")
            End With
            Dim lbl_mensaje As New Label
            With lbl_mensaje
                .ID = "lbl__mensaje"
                .Text = mensaje.Mensaje
                .Style("z-index") = "6001"
                .Style("font-size") = "9pt"
                .Style("color") = "Red"
            End With
            If pantNegra Then
                agregaPantalla(div)
            End If
            Dim img_cerrar As New HtmlImage()
            With img_cerrar
                .ID = "imgMsgA"
            End With
            Select Case mensaje.idtipoMensaje
                Case oMensaje.tipoMensaje.Alarma, oMensaje.tipoMensaje.Fallo
                    img_cerrar.Src = "/mater/img/error.png"
                    lbl_mensaje.Style("color") = "Red"
                    lbl_mensaje.Font.Bold = True
                Case oMensaje.tipoMensaje.Alerta
                    img_cerrar.Src = "/mater/img/alerta_16.png"
                    lbl_mensaje.Style("color") = "Red"
                    lbl_mensaje.Font.Bold = True
                Case oMensaje.tipoMensaje.Confirmacion
                    img_cerrar.Src = "/mater/img/aceptar-19.png"
                    lbl_mensaje.Style("color") = "Navy"
                    lbl_mensaje.Font.Bold = True

                Case Else
                    img_cerrar.Src = "/mater/img/aceptar-19.png"
                    lbl_mensaje.Style("color") = "Navy"
                    lbl_mensaje.Font.Bold = True
            End Select

            With img_cerrar
                .Style("height") = "16px"
                .Style("position") = "relative"
                .Style("z-index") = "6001"
                .Attributes.Add("onclick", "javascript:quitaError();")

            End With
            td_icon.Controls.Add(img_cerrar)
            td.Controls.Add(lbl_mensaje)
            tr.Controls.Add(td_icon)
            tr.Controls.Add(td)
            tbl.Controls.Add(tr)
            divPrim.Controls.Add(tbl)

            div.Controls.Add(divPrim)

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Matches mensajeMAT except that the strip sits 86px from the top, the icons come from
    ''' /saf/img, and the icon is also fixed at 14px wide.
    ''' </summary>
    Public Sub mensajeAF(ByVal div As HtmlControl, ByVal mensaje As oMensaje, Optional ByVal top As Integer = -1, Optional ByVal left As Integer = -1, Optional ByVal pantNegra As Boolean = False)
        Try
            If div.FindControl("divMsg") IsNot Nothing Then
                div.Controls.Clear()
            End If

            Dim divPrim As New HtmlGenericControl("div")
            With divPrim
                .ID = "imgMsg"
                .Style("position") = "fixed"
                .Style("height") = "18px"
                .Style("width") = "500px"
                .Style("left") = "145px"
                .Style("top") = "86px"
                .Style("border-style") = "solid"
                .Style("border-width") = "1px"
                .Style("border-color") = "#999999"
                .Style("background-color") = "White"
                .Style("z-index") = "6001"

            End With

            Dim tbl As New HtmlGenericControl("table")
            With tbl
                .ID = "tabla_msg"
                .Style("width") = "500px;"
                .Style("height") = "100%"
                .Style("text-align") = "left"
                .Style("position") = "absolute"
                .Attributes.Add("cellpadding", "1")
                .Style("top") = "0px"
                .Style("z-index") = "6001"
                .Attributes.Add("runat", "server")
            End With

            Dim tr As New HtmlGenericControl("tr")
            Dim td As New HtmlGenericControl("td")
            Dim td_icon As New HtmlGenericControl("td")
            With td_icon
                .Style("width") = "20px"

            End With
            With td
                .Attributes.Add("aling", "left")
                .Attributes.Add("vAling", "top")
            End With
            Dim lbl_mensaje As New Label
            With lbl_mensaje
                .ID = "lbl__mensaje"
                .Text = mensaje.Mensaje
                .Style("z-index") = "6001"
                .Style("font-size") = "9pt"
                .Style("color") = "Red"
            End With
            If pantNegra Then
                agregaPantalla(div)
            End If
            Dim img_cerrar As New HtmlImage()
            With img_cerrar
                .ID = "imgMsgA"
            End With
            Select Case mensaje.idtipoMensaje
                Case oMensaje.tipoMensaje.Alarma, oMensaje.tipoMensaje.Fallo
                    img_cerrar.Src = "/saf/img/error.png"
                    lbl_mensaje.Style("color") = "Red"
                    lbl_mensaje.Font.Bold = True
                Case oMensaje.tipoMensaje.Alerta
                    img_cerrar.Src = "/saf/img/alerta_16.png"
                    lbl_mensaje.Style("color") = "Red"
                    lbl_mensaje.Font.Bold = True
                Case oMensaje.tipoMensaje.Confirmacion
                    img_cerrar.Src = "/saf/img/aceptar-19.png"
                    lbl_mensaje.Style("color") = "Navy"
                    lbl_mensaje.Font.Bold = True

                Case Else
                    img_cerrar.Src = "/saf/img/aceptar-19.png"
                    lbl_mensaje.Style("color") = "Navy"
                    lbl_mensaje.Font.Bold = True
            End Select

            With img_cerrar
                .Style("height") = "16px"
                .Style("width") = "14px"
                .Style("position") = "relative"
                .Style("z-index") = "6001"
                .Attributes.Add("onclick", "javascript:quitaError();")

            End With
            td_icon.Controls.Add(img_cerrar)
            td.Controls.Add(lbl_mensaje)
            tr.Controls.Add(td_icon)
            tr.Controls.Add(td)
            tbl.Controls.Add(tr)
            divPrim.Controls.Add(tbl)

            div.Controls.Add(divPrim)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Derives a suggested key from free text. The text is lower-cased and dots, commas and "#" are
    ''' removed. Every occurrence of "de" and then of "en" is removed, even inside words. The first
    ''' two letters of each remaining word are then joined, padded with "0" to ten characters and
    ''' upper-cased. For "Avenida Central Norte" the words become "avida", "ctral" and "norte",
    ''' which gives "AVCTNO0000".
    ''' </summary>
    Public Function clavePropuesta(ByVal str As String) As String
        str = str.ToLower
        ' Split on a single space yields empty entries wherever spaces end up doubled, including
        ' the gap left by a removed word. For example, "calle de madrid" becomes "calle  madrid".
        ' The length test below skips such entries, along with one-letter words.
        Dim arrTxt() As String = str.Trim.Replace(" ", " ").Replace(".", "").Replace(",", "").Replace("#", "").Replace("de", "").Replace("en", "").Split(" ")
        Dim clave As String = ""
        For i As Integer = 0 To arrTxt.Length - 1
            If arrTxt(i).Length >= 2 Then
                clave = clave & arrTxt(i).Substring(0, 2)

            End If


        Next

        ' PadRight only lengthens. Five qualifying words already fill ten characters, and six give
        ' a twelve-character key that is returned in full.
        clave = clave.PadRight(10, "0")

        Return clave.ToUpper
    End Function


    ''' <summary>
    ''' Looks up the MIME type registered for a file extension under HKEY_CLASSES_ROOT by reading
    ''' the key's "Content Type" value. The extension is used as the key name, so it needs its
    ''' leading dot, as in ".pdf". Returns "" when the key or the value is absent, so the result
    ''' depends on what is installed on the server.
    ''' </summary>
    Function getmimmeType_docs(ByVal extension As String) As String
        Dim myType As String
        Dim myExt As RegistryKey

        myExt = Registry.ClassesRoot.OpenSubKey(extension)
        If Not myExt Is Nothing Then
            myType = myExt.GetValue("Content Type")
            If Not myType Is Nothing Then
                Return myType
            End If
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Reads an image from stream and saves a copy to path that fits within width by height while
    ''' keeping its aspect ratio. Images already inside the box keep their size, so nothing is
    ''' enlarged. width and height must be above zero for the ratio comparisons to be meaningful.
    ''' </summary>
    Public Sub guardarImagenRedimencioada(ByVal path As String, ByVal stream As System.IO.Stream, ByVal width As Integer, ByVal height As Integer)

        'Se crea una nueva imagen a partde del flujo de datos
        Dim newBmp As New Bitmap(stream)

        'Se recuperan las medidas de la imagen origen y destino y tambien su proporcion
        Dim anchoDestino As Integer = newBmp.Width
        Dim altoDestino As Integer = newBmp.Height
        ' Worked in Double so the ratio keeps its fraction; for example, 1600 by 900 gives about
        ' 1.78 rather than 1.
        Dim proporcionDestino As Double = Double.Parse(newBmp.Width) / Double.Parse(newBmp.Height)

        'se aplica el procesamiento si la imagen excede los limites
        If (proporcionDestino > width / height And newBmp.Width > width) Then

            'La proporcion es mayor que la de los limites, se dimensiona por el ancho
            anchoDestino = width
            ' Wide case: a 1600x900 image (ratio 1.78) in an 800x600 box (ratio 1.33) is sized by
            ' width, giving 800 by 450. Assigning the Double result to an Integer rounds it to a
            ' whole pixel.
            altoDestino = anchoDestino / proporcionDestino

        ElseIf (proporcionDestino <= width / height And newBmp.Height > height) Then

            'La proporcion es menor o igual a la de los limites, por lo tanto se dimensiona por el alto
            altoDestino = height
            ' Tall case: a 600x1200 image (ratio 0.5) in the same 800x600 box is sized by height,
            ' giving 300 by 600.
            anchoDestino = altoDestino * proporcionDestino

        End If

        'Se crea el objeto img como resultado del flujo de datos, ajustandolo al ancho y alto configurados
        Dim img As New Bitmap(CType(newBmp, System.Drawing.Image), anchoDestino, altoDestino)
        ' The new Bitmap already holds a scaled copy of the source. Drawing the source again with
        ' bilinear interpolation repaints it at the target size over the whole area.
        Dim g As Graphics = Graphics.FromImage(img)

        'calidad del grafico
        g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBilinear

        'Se genera el objeto Imagen hacia la ruta final
        g.DrawImage(newBmp, 0, 0, img.Width, img.Height)
        ' The source is released before saving because the scaled bitmap no longer depends on it.
        newBmp.Dispose()
        img.Save(path)
        img.Dispose()

    End Sub


    ''' <summary>
    ''' Sends gv to the browser as an Excel attachment. Its header, data and footer rows are moved
    ''' into a new Table, styled, stripped of interactive controls and rendered as HTML under an
    ''' Excel content type. The response is cleared first and ended last, so nothing else the page
    ''' would render is sent. fileName goes into the content-disposition header exactly as given.
    ''' </summary>
    Public Shared Sub Export(ByVal fileName As String, ByRef gv As GridView)
        HttpContext.Current.Response.Clear()

        HttpContext.Current.Response.AddHeader("content-disposition", _
         String.Format("attachment; filename={0}", fileName))

        HttpContext.Current.Response.Charset = "UTF-8"
        HttpContext.Current.Response.ContentEncoding = Encoding.UTF8
        HttpContext.Current.Response.ContentType = "application/ms-excel"

        Dim sw As StringWriter = New StringWriter()
        Dim hw As HtmlTextWriter = New HtmlTextWriter(sw)

        Dim tabla As Table = New Table()

        ' The new table copies only the grid-line setting from gv; other grid styling comes from
        ' the per-cell styles set below.
        tabla.GridLines = gv.GridLines


        ' *** CONTENIDO ***
        Dim columnIndiciesToRemove As List(Of Integer) = New List(Of Integer)
        Dim c As Integer
        Dim i As Integer
        '  add the header row to the table
        If (Not (gv.HeaderRow) Is Nothing) Then
            PrepareControlForExport(gv.HeaderRow)
            For c = 0 To gv.HeaderRow.Cells.Count - 1
                ' Header cells are cast to DataControlFieldCell to reach their column. A header
                ' row that holds other cell types raises InvalidCastException. Columns whose field
                ' is hidden are recorded here and later removed from every row.
                If (Not CType(gv.HeaderRow.Cells(c), DataControlFieldCell).ContainingField.Visible) Then
                    columnIndiciesToRemove.Add(c)
                End If
                gv.HeaderRow.Cells(c).Style("background-color") = "#A7A9AC"
                gv.HeaderRow.Cells(c).Style("color") = "White"
                gv.HeaderRow.Cells(c).Style("font-size") = "Verdana"
                gv.HeaderRow.Cells(c).Style("font-size") = "11pt"
            Next
            ' The rows added are the grid's own row objects, so the styles and control
            ' replacements made here also apply to gv itself.
            tabla.Rows.Add(gv.HeaderRow)
            ' Indices are removed from last to first so that each removal does not shift the
            ' columns still waiting to be removed. With hidden columns 1 and 3, removing 3 first
            ' keeps column 1 in place.
            For i = columnIndiciesToRemove.Count - 1 To 0 Step -1
                tabla.Rows(tabla.Rows.Count - 1).Cells.RemoveAt(columnIndiciesToRemove(i))
            Next
        End If
        '  add each of the data rows to the table
        Dim row As GridViewRow
        Dim numCells As Integer
        Dim curCell As TableCell
        Dim controlIndex As Integer
        Dim controlChildIndex As Integer
        Dim currControl As Control
        Dim currChildControl As Control
        For Each row In gv.Rows
            PrepareControlForExport(row)
            ' numCells holds the last cell index rather than the count, to match the inclusive For
            ' bound.
            numCells = row.Cells.Count - 1
            For c = 0 To numCells

                row.Cells(c).Style("background-color") = "#F1F2F2"
                row.Cells(c).Style("color") = "Black"
                row.Cells(c).Style("border-collapse") = "collapse"
                row.Cells(c).Style("border-bottom") = "solid 1px #939598"
                row.Cells(c).Style("border-top") = "solid 1px #939598"
                row.Cells(c).Style("font-size") = "Verdana"
                row.Cells(c).Style("font-size") = "8pt"
                curCell = row.Cells(c)
                controlIndex = 0
                controlChildIndex = 0
                ' Both loops advance their index only when a control stays. After a removal the
                ' next control slides into the same position and is examined without being
                ' skipped.
                While (controlIndex < curCell.Controls.Count - 1)
                    currControl = curCell.Controls(controlIndex)
                    While (controlChildIndex < currControl.Controls.Count - 1)

                        currChildControl = currControl.Controls(controlChildIndex)
                        If (Not currChildControl.Visible) Then
                            currControl.Controls.Remove(currChildControl)
                        Else
                            controlChildIndex = controlChildIndex + 1
                        End If
                    End While
                    If (Not currControl.Visible) Then
                        curCell.Controls.Remove(currControl)
                    Else
                        controlIndex = controlIndex + 1
                    End If
                End While
            Next
            ' Each data row loses the same hidden columns as the header, so the cells stay aligned
            ' under the right headings.
            tabla.Rows.Add(row)
            For i = columnIndiciesToRemove.Count - 1 To 0 Step -1
                tabla.Rows(tabla.Rows.Count - 1).Cells.RemoveAt(columnIndiciesToRemove(i))
            Next
        Next

        ' The footer is handled like the header, with its own colours, and loses the same hidden
        ' columns.
        If (Not (gv.FooterRow) Is Nothing) Then
            PrepareControlForExport(gv.FooterRow)


            Dim k As Integer
            For k = 0 To gv.FooterRow.Cells.Count - 1
                gv.FooterRow.Cells(k).Style("background-color") = "#A7A9AC"
                gv.FooterRow.Cells(k).Style("color") = "White"
                gv.FooterRow.Cells(k).Style("font-size") = "Verdana"
                gv.FooterRow.Cells(k).Style("font-size") = "8pt"
            Next
            tabla.Rows.Add(gv.FooterRow)
            For i = columnIndiciesToRemove.Count - 1 To 0 Step -1
                tabla.Rows(tabla.Rows.Count - 1).Cells.RemoveAt(columnIndiciesToRemove(i))
            Next
        End If
        '  render the table into the htmlwriter
        tabla.RenderControl(hw)

        '  render the htmlwriter into the response
        HttpContext.Current.Response.Write(sw.ToString())
        ' HttpResponse.End stops the request and raises ThreadAbortException in the calling
        ' thread, so caller code after Export does not run and a surrounding Catch of Exception
        ' will see that exception.
        HttpContext.Current.Response.End()

    End Sub

    ''expects a Table, GridView, or DataGrid
    Private Shared Sub PrepareControlForExport(ByVal contenedor As Object)
        ' Walks the direct children of contenedor and replaces each LinkButton, ImageButton,
        ' HyperLink, TextBox, DropDownList or CheckBox with a LiteralControl holding its text. It
        ' recurses into any child that has children of its own. contenedor is Object, so Controls
        ' is bound at run time. Remove followed by AddAt(i) puts the literal in the same slot, so
        ' i + 1 moves on to the next original child.
        Dim i As Integer = 0
        Do While i < contenedor.Controls.Count
            Dim current As Object = contenedor.Controls(i)

            If TypeOf current Is LinkButton Then
                contenedor.Controls.Remove(current)
                contenedor.Controls.AddAt(i, New LiteralControl(DirectCast(current, LinkButton).Text))
            ElseIf TypeOf current Is ImageButton Then
                contenedor.Controls.Remove(current)
                contenedor.Controls.AddAt(i, New LiteralControl(DirectCast(current, ImageButton).AlternateText))
            ElseIf TypeOf current Is HyperLink Then
                contenedor.Controls.Remove(current)
                contenedor.Controls.AddAt(i, New LiteralControl(DirectCast(current, HyperLink).Text))
            ElseIf TypeOf current Is TextBox Then
                contenedor.Controls.Remove(current)
                contenedor.Controls.AddAt(i, New LiteralControl(DirectCast(current, TextBox).Text))
            ElseIf TypeOf current Is DropDownList Then
                contenedor.Controls.Remove(current)
                ' Needs a selected item: when SelectedItem is Nothing, reading .Text throws.
                contenedor.Controls.AddAt(i, New LiteralControl(DirectCast(current, DropDownList).SelectedItem.Text))
            ElseIf TypeOf current Is CheckBox Then
                contenedor.Controls.Remove(current)
                ' The Boolean Checked value becomes the text "True" or "False" in the literal.
                contenedor.Controls.AddAt(i, New LiteralControl(DirectCast(current, CheckBox).Checked))
            End If
            ' current still refers to the original control after its replacement, so the recursion
            ' walks that control's own children.
            If (current.HasControls()) Then
                PrepareControlForExport(current)
            End If
            i = i + 1

        Loop
    End Sub

    ''' <summary>
    ''' Renders rpt's local report as PDF, writes it to anexos\temporales\&lt;name&gt;.PDF under the
    ''' application base folder, and returns that full path. It returns "" if any step throws. rpt
    ''' is Object, so LocalReport.Render is bound at run time, and rpt must expose a LocalReport
    ''' with the Render overload described below. The temporales folder must already exist, because
    ''' FileMode.Create makes the file but not its folders.
    ''' </summary>
    Public Function generarPDFDesdeReporte(ByVal nombreReportePDF As String, ByVal rpt As Object) As String
        Try
            Dim strStream As Stream

            Dim codificacion As String = Nothing
            Dim mimeType As String = Nothing
            Dim fileNameExtension As String = Nothing

            Dim streams As String() = Nothing

            Dim warnings As Object = Nothing
            'function: public byte[] Render(string format, string deviceInfo, string historyCorrection, out string mimeType, out string encoding, out string fileNameExtension, out string[] streams, out Warning[] warnings);
            Dim format = "<DeviceInfo><SimplePageHeaders>True</SimplePageHeaders>"
            format &= "<PageWidth>9in</PageWidth><PageHeight>11in</PageHeight>"""
            format &= "<MarginTop>0in</MarginTop><MarginLeft>0in</MarginLeft>"
            format &= "<MarginRight>0in</MarginRight>"
            'este es el margen de abajo
            format &= "<MarginBottom>0in</MarginBottom>"
            format &= "</DeviceInfo>"
            ' The extension is always appended, so callers pass the bare name; passing "venta"
            ' yields "venta.PDF".
            nombreReportePDF = nombreReportePDF & ".PDF"
            Dim dirTemp As String = System.AppDomain.CurrentDomain.BaseDirectory & "anexos\temporales\" & nombreReportePDF
            ' An earlier file with the same name is deleted first, so repeated calls with one name
            ' replace the previous PDF. If that file is locked, Delete throws and the method
            ' returns "".
            If (IO.File.Exists(dirTemp)) Then
                IO.File.Delete(dirTemp)
            End If
            ' The device-info XML requests a 9 by 11 inch page with all four margins at zero. The
            ' remaining arguments are filled by Render as outputs.
            Dim bytesData As Byte() = rpt.LocalReport.Render("PDF", format, codificacion, mimeType, fileNameExtension, streams, warnings)

            strStream = New FileStream(dirTemp, FileMode.Create, FileAccess.ReadWrite)
            strStream.Write(bytesData, 0, bytesData.Length)

            strStream.Close()

            Return dirTemp
        Catch ex As Exception
            Return ""
        End Try

    End Function


    ''' <summary>
    ''' Converts centimetres to pixels by way of inches, at 2.54 cm per inch. For example, 5.08 cm
    ''' at 96 ppi is 2 in, or 192 px.
    ''' </summary>
    Public Function cmToPixel(ByVal cm As Double, ByVal ppi As Double) As Double
        Return Me.pulgadaToPixel(cm / 2.54, ppi)
    End Function

    ''' <summary>
    ''' Plain scaling: 1.5 in at 300 ppi is 450 px.
    ''' </summary>
    Public Function pulgadaToPixel(ByVal pulgadas As Double, ByVal ppi As Double) As Double
        Return pulgadas * ppi
    End Function

    ''' <summary>
    ''' Inverse of cmToPixel: 192 px at 96 ppi is 2 in, or 5.08 cm.
    ''' </summary>
    Public Function pixelToCm(ByVal px As Double, ByVal ppi As Double) As Double
        Return Me.pixelToPulgada(px, ppi) * 2.54
    End Function

    ''' <summary>
    ''' Multiplies by the reciprocal of ppi. Because the arithmetic is Double, a ppi of 0 gives
    ''' infinity (or NaN for 0 px) instead of an exception.
    ''' </summary>
    Public Function pixelToPulgada(ByVal px As Double, ByVal ppi As Double) As Double
        Return (1 / ppi) * px
    End Function

    ''' <summary>
    ''' Spells an amount given as a decimal string in Spanish words, then adds moneda, the cents as
    ''' "NN/100" and strFin; "1250.5" gives "un mil doscientos cincuenta Pesos 50/100 M.N.". The
    ''' input is expected to hold only digits, an optional leading "-" and at most one ".". The part
    ''' before the point is spelled out, and the part after it is copied as cents. Values above
    ''' 999,999,999 return "".
    ''' </summary>
    Public Function montoALetra(ByVal numero As String, Optional moneda As String = "Pesos", Optional strFin As String = "M.N.") As String

        Dim cadena As String
        Dim Frase As String = "N"
        Dim Entera, Decimal1 As String
        Dim I As Integer

        '### ¿El numero es negativo?
        If Mid(numero, 1, 1) = "-" Then
            ' Removes the sign, and cadena starts with "menos "; all later words are appended
            ' after it.
            numero = Mid(numero, 2, numero.ToString.Length - 1).ToString
            cadena = "menos "
        End If
        '### Quita los ceros a la izquierda
        For I = 1 To numero.ToString.Length
            ' Each pass drops one leading zero, so "007.5" becomes "7.5". If the string empties,
            ' as with "000", cadena is reset to "", which also drops any "menos " prefix.
            If Mid(numero, 1, 1) = "0" Then
                numero = Trim(Mid(numero, 2, numero.ToString.Length).ToString)
                If Trim(numero.ToString.Length) = 0 Then
                    cadena = ""
                End If
            Else
                Exit For
            End If
        Next I
        '### De aqui en adelante solamente se trabaja con numero positivo
        '### Se revisa la existencia de parte entera y parte decimal
        '### Los numeros menores a la unidad deben indicar cero en parte entera
        For I = 1 To Len(numero)
            ' Here Frase marks whether the decimal point has been passed. Once it is "S", later
            ' digits go to Decimal1.
            If Mid(numero, I, 1) = "." Then
                Frase = "S"
            Else
                If Frase = "N" Then
                    Entera = Entera & Mid(numero, I, 1)
                Else
                    Decimal1 = Decimal1 & Mid(numero, I, 1)
                End If
            End If
        Next I
        '### Se convierte a letras la parte entera del numero
        If Len(Decimal1) = 1 Then
            ' A single decimal digit is read as tenths, so ".5" becomes "50" cents. Longer decimal
            ' parts are kept as given.
            Decimal1 = Decimal1 & "0"
        End If
        '### Asigna el tres ceros (Trillones, Billones, Millones, Miles, Unidades)
        Frase = "N"

        ' Val reads the decimals too, so "999999999.5" is over the limit and returns "".
        If Val(numero) <= 999999999 Then
            For I = Len(Entera) To 1 Step -1


                ' Places repeat every three. 3, 6 and 9 are hundreds, 2, 5 and 8 tens, and 1, 4
                ' and 7 units, for the units, thousands and millions groups.
                Select Case I
                    Case 3, 6, 9
                        '### Evalua las centenas
                        Select Case Mid(Entera, Len(Entera) - (I - 1), 1)
                            Case "1"
                                ' "cien" is used only when the next two digits are "00". So 100
                                ' gives "cien" and 105 gives "ciento cinco".
                                If Mid(Entera, Len(Entera) - (I - 1) + 1, 1) = "0" And Mid(Entera, Len(Entera) - (I - 1) + 2, 1) = "0" Then
                                    cadena = cadena & "cien "
                                Else
                                    cadena = cadena & "ciento "
                                End If
                            Case "2"
                                cadena = cadena & "doscientos "
                            Case "3"
                                cadena = cadena & "trescientos "
                            Case "4"
                                cadena = cadena & "cuatrocientos "
                            Case "5"
                                cadena = cadena & "quinientos "
                            Case "6"
                                cadena = cadena & "seiscientos "
                            Case "7"
                                cadena = cadena & "setecientos "
                            Case "8"
                                cadena = cadena & "ochocientos "
                            Case "9"
                                cadena = cadena & "novecientos "
                        End Select
                    Case 2, 5, 8
                        '### Evalua las decenas
                        Select Case Mid(Entera, Len(Entera) - (I - 1), 1)
                            ' The teen forms 10 to 15 set Frase to "S" so the unit digit that
                            ' follows is not spelled again. 16 to 19 emit the prefix "dieci" and
                            ' leave Frase "N" so the unit is appended, giving "diecisiete " for
                            ' 17.
                            Case "1"
                                If Mid(Entera, Len(Entera) - (I - 1) + 1, 1) = "0" Then
                                    Frase = "S"
                                    cadena = cadena & "diez "
                                End If
                                If Mid(Entera, Len(Entera) - (I - 1) + 1, 1) = "1" Then
                                    Frase = "S"
                                    cadena = cadena & "once "
                                End If
                                If Mid(Entera, Len(Entera) - (I - 1) + 1, 1) = "2" Then
                                    Frase = "S"
                                    cadena = cadena & "doce "
                                End If
                                If Mid(Entera, Len(Entera) - (I - 1) + 1, 1) = "3" Then
                                    Frase = "S"
                                    cadena = cadena & "trece "
                                End If
                                If Mid(Entera, Len(Entera) - (I - 1) + 1, 1) = "4" Then
                                    Frase = "S"
                                    cadena = cadena & "catorce "
                                End If
                                If Mid(Entera, Len(Entera) - (I - 1) + 1, 1) = "5" Then
                                    Frase = "S"
                                    cadena = cadena & "quince "
                                End If
                                If Mid(Entera, Len(Entera) - (I - 1) + 1, 1) > "5" Then
                                    Frase = "N"
                                    cadena = cadena & "dieci"
                                End If
                            ' For 21 to 29 "veinti" is joined directly to the unit word, giving
                            ' "veintiuno " for 21. From 31 up, the tens word is followed by "y"
                            ' and the unit.
                            Case "2"
                                If Mid(Entera, Len(Entera) - (I - 1) + 1, 1) = "0" Then
                                    cadena = cadena & "veinte "
                                    Frase = "S"
                                Else
                                    cadena = cadena & "veinti"
                                    Frase = "N"
                                End If
                            Case "3"
                                If Mid(Entera, Len(Entera) - (I - 1) + 1, 1) = "0" Then
                                    cadena = cadena & "treinta "
                                    Frase = "S"
                                Else
                                    cadena = cadena & "treinta y "
                                    Frase = "N"
                                End If
                            Case "4"
                                If Mid(Entera, Len(Entera) - (I - 1) + 1, 1) = "0" Then
                                    cadena = cadena & "cuarenta "
                                    Frase = "S"
                                Else
                                    cadena = cadena & "cuarenta y "
                                    Frase = "N"
                                End If
                            Case "5"
                                If Mid(Entera, Len(Entera) - (I - 1) + 1, 1) = "0" Then
                                    cadena = cadena & "cincuenta "
                                    Frase = "S"
                                Else
                                    cadena = cadena & "cincuenta y "
                                    Frase = "N"
                                End If
                            Case "6"
                                If Mid(Entera, Len(Entera) - (I - 1) + 1, 1) = "0" Then
                                    cadena = cadena & "sesenta "
                                    Frase = "S"
                                Else
                                    cadena = cadena & "sesenta y "
                                    Frase = "N"
                                End If
                            Case "7"
                                If Mid(Entera, Len(Entera) - (I - 1) + 1, 1) = "0" Then
                                    cadena = cadena & "setenta "
                                    Frase = "S"
                                Else
                                    cadena = cadena & "setenta y "
                                    Frase = "N"
                                End If
                            Case "8"
                                If Mid(Entera, Len(Entera) - (I - 1) + 1, 1) = "0" Then
                                    cadena = cadena & "ochenta "
                                    Frase = "S"
                                Else
                                    cadena = cadena & "ochenta y "
                                    Frase = "N"
                                End If
                            Case "9"
                                If Mid(Entera, Len(Entera) - (I - 1) + 1, 1) = "0" Then
                                    cadena = cadena & "noventa "
                                    Frase = "S"
                                Else
                                    cadena = cadena & "noventa y "
                                    Frase = "N"
                                End If
                        End Select
                    Case 1, 4, 7
                        '### Evalua las unidades
                        Select Case Mid(Entera, Len(Entera) - (I - 1), 1)
                            Case "1"
                                ' A unit of 1 is spelled "uno" only in the final units place. In
                                ' the thousands or millions place it becomes "un", as in "un mil".
                                If Frase = "N" Then
                                    If I = 1 Then
                                        cadena = cadena & "uno "
                                    Else
                                        cadena = cadena & "un "
                                    End If
                                End If

                            Case "2"
                                If Frase = "N" Then
                                    cadena = cadena & "dos "
                                End If
                            Case "3"
                                If Frase = "N" Then
                                    cadena = cadena & "tres "
                                End If
                            Case "4"
                                If Frase = "N" Then
                                    cadena = cadena & "cuatro "
                                End If
                            Case "5"
                                If Frase = "N" Then
                                    cadena = cadena & "cinco "
                                End If
                            Case "6"
                                If Frase = "N" Then
                                    cadena = cadena & "seis "
                                End If
                            Case "7"
                                If Frase = "N" Then
                                    cadena = cadena & "siete "
                                End If
                            Case "8"
                                If Frase = "N" Then
                                    cadena = cadena & "ocho "
                                End If
                            Case "9"
                                If Frase = "N" Then
                                    cadena = cadena & "nueve "

                                End If
                        End Select
                        ' Frase is reset after every units place so the next group's tens and
                        ' units are judged afresh.
                        Frase = "N"
                End Select

                ' After the thousands digit, "mil" is added unless the number has seven or more
                ' digits and its thousands group is "000". So 2000000 skips "mil" while 2005000
                ' keeps it.
                If I = 4 Then
                    '### Para asignar la palabra mil
                    If Len(Entera) <= 6 OrElse Mid(Entera, Len(Entera) - 5, 3) <> "000" Then
                        cadena = cadena & "mil "
                    End If
                End If
                ' After the millions digit, "millón" is used only for a seven-digit number that
                ' starts with 1. Eight- and nine-digit numbers always take "millones".
                If I = 7 Then
                    '### Para asignar la palabra Millones
                    If Len(Entera) = 7 And Mid(Entera, 1, 1) = "1" Then
                        cadena = cadena & "millón "
                    Else
                        cadena = cadena & "millones "
                    End If

                End If

            Next I
            ' Decimal1 stays Nothing when the input had no "."; VB compares Nothing as equal to
            ' "", so such amounts get "00/100".
            If Decimal1 <> "" Then
                Return cadena & moneda & " " & Decimal1 & "/100 " & strFin
            Else
                Return cadena & moneda & " 00/100 " & strFin
            End If
        Else
            Return ""
        End If



    End Function


    ''' <summary>
    ''' Starts cmd.exe with its input, output and error redirected and typed into line by line. Each
    ''' line of batchFileName is fed to cmd's standard input, so cmd runs the lines as interactive
    ''' commands. It then sends EXIT and waits for cmd to finish. Nothing is run when the file does
    ''' not exist, and the result is False either way.
    ''' </summary>
    Public Function ejecutaArchivoBat(ByVal batchFileName As String, ByVal argumentosArchivo As String()) As Boolean
        If System.IO.File.Exists(batchFileName) = True Then
            Dim batchDir As String = batchFileName
            Dim processInfo As ProcessStartInfo
            Dim proceso As Process

            processInfo = New ProcessStartInfo("cmd.exe")
            ' Redirecting the standard streams requires UseShellExecute to be False.
            processInfo.UseShellExecute = False
            processInfo.RedirectStandardOutput = True
            processInfo.RedirectStandardInput = True
            processInfo.RedirectStandardError = True
            ' Commands typed into cmd run relative to the application base folder, not the folder
            ' of the batch file.
            processInfo.WorkingDirectory = System.AppDomain.CurrentDomain.BaseDirectory

            '' *** Redirect the output ***
            Dim lectorArchivo As StreamReader


            proceso = Process.Start(processInfo)
            lectorArchivo = File.OpenText(batchDir)

            Dim outputReader As StreamReader = proceso.StandardOutput
            Dim inputWriter As StreamWriter = proceso.StandardInput
            ' Output and error are both read asynchronously before any input is written, so cmd
            ' cannot block on a full output or error pipe while this method is still writing
            ' commands.
            Dim salida As Task(Of String) = outputReader.ReadToEndAsync()
            Dim errores As Task(Of String) = proceso.StandardError.ReadToEndAsync()

            ' Peek returns -1 at end of file, which ends the copy.
            While (lectorArchivo.Peek() <> -1)
                inputWriter.WriteLine(lectorArchivo.ReadLine())
            End While

            lectorArchivo.Close()

            '' *** Clean up ***

            Dim exitCommand As String = "# {0} run successfully. Exiting"
            inputWriter.WriteLine(String.Format(exitCommand, batchDir))
            ' EXIT makes cmd terminate. Without it, WaitForExit would keep waiting, because cmd
            ' goes on reading the still-open input stream.
            inputWriter.WriteLine("EXIT")
            proceso.WaitForExit()
            ' Waiting on both read tasks after the exit makes sure the pipes are fully drained
            ' before the streams are closed.
            Task.WaitAll(salida, errores)
            proceso.Close()
            inputWriter.Close()
            outputReader.Close()
        End If
        Return False


    End Function


    ''' <summary>
    ''' Logs ex and url through the iLog_errores procedure, clears the server's pending error, and
    ''' redirects the browser. The redirect goes to the referring page, or to a fixed start page
    ''' when there is no referrer. Failures while logging are swallowed, so the redirect still
    ''' happens. Redirect is called with endResponse False, so the request keeps running after the
    ''' call.
    ''' </summary>
    Public Sub setError(ByVal url As String, ByVal ex As Exception)

        Try


            ' Each value goes through textoLiteralSql before being placed inside the quotes of the
            ' CALL text passed with the "admonConnectionStrings" name.
            db.ejecuta.Seleccion("CALL iLog_errores('" & textoLiteralSql(ex.Message) & "','" & textoLiteralSql(url) & "','" & textoLiteralSql(ex.StackTrace) & "')", "admonConnectionStrings")

            ' ClearError sits after the logging call in the same Try, so a logging failure also
            ' leaves the server error in place.
            HttpContext.Current.Server.ClearError()


        Catch ex2 As Exception

        End Try


        If HttpContext.Current.Request.UrlReferrer Is Nothing Then
            HttpContext.Current.Response.Redirect("/sge/inicio.aspx", False)
        Else
            ' Only the path of the referrer is used, so its query string is dropped.
            HttpContext.Current.Response.Redirect(HttpContext.Current.Request.UrlReferrer.AbsolutePath, False)
        End If

    End Sub
    ''' <summary>
    ''' Appends to obj a div with ID pantallaNegraMsg whose look comes from the CSS class
    ''' pantallaNegraMensaje. The message builders call it before adding their box, so the box
    ''' follows the overlay in the markup.
    ''' </summary>
    Public Sub agregaPantalla(ByVal obj As HtmlGenericControl)
        Dim divPantalla As New HtmlGenericControl("div")
        With divPantalla
            .ID = "pantallaNegraMsg"
            .Attributes.Add("alt", "De click en Alerta para Ocultar Alerta")
            .Attributes.Add("title", "De click en Alerta para Ocultar Alerta")
            .Attributes.Add("class", "pantallaNegraMensaje")
        End With

        obj.Controls.Add(divPantalla)
    End Sub
    ''' <summary>
    ''' Logs ex through iLog_errores with "---" in place of the URL, using generico.Instancia.
    ''' Unlike the overload above, it neither clears the server error nor redirects, and any failure
    ''' is ignored.
    ''' </summary>
    Public Sub setError(ByVal ex As Exception)

        Try


            generico.Instancia.Selecciona("CALL iLog_errores('" & textoLiteralSql(ex.Message) & "','---','" & textoLiteralSql(ex.StackTrace) & "')", "admonConnectionStrings", False)




        Catch ex2 As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Prepares text for a single-quoted SQL literal. Backslashes are doubled and each straight
    ''' single quote becomes an acute accent, so the text cannot end the literal early or escape the
    ''' closing quote. Nothing becomes "". For example, "it's C:\x" becomes "it´s C:\\x".
    ''' </summary>
    Private Shared Function textoLiteralSql(ByVal texto As String) As String
        If texto Is Nothing Then
            Return ""
        End If
        Return texto.Replace("\", "\\").Replace("'", "´")
    End Function

    ''' <summary>
    ''' Reports whether a request to a fixed external site succeeds. The call blocks until the
    ''' response arrives or the request times out.
    ''' </summary>
    Public Function hayInternet() As Boolean
        Dim objNewUri As New Uri("http://www.google.com/")
        Dim objWReq As Net.WebRequest = Net.WebRequest.Create(objNewUri)
        Dim bln As Boolean = True
        Dim objResp As Net.WebResponse
        Try
            objResp = objWReq.GetResponse
            objResp.Close()
        Catch
            ' Any exception from GetResponse yields False, including name-resolution failures,
            ' timeouts and error status codes.
            bln = False
        Finally
            objWReq = Nothing
        End Try
        Return bln
    End Function

    ''' <summary>
    ''' Clears all four lists, fills both hour lists with the hours from inicio to fin, and fills
    ''' both minute lists with 00 to 55 in steps of five. Text and value are the same string. Hours
    ''' below 10 get a leading zero, so inicio=8 and fin=11 give "08", "09", "10" and "11".
    ''' </summary>
    Public Sub cargarDropsHorasMin(ByRef ddlhrsini As DropDownList, ByRef ddlminini As DropDownList, ByRef ddlhrsfin As DropDownList, ByRef ddlminfin As DropDownList, Optional ByVal inicio As Integer = 1, Optional ByVal fin As Integer = 24)
        ddlhrsfin.Items.Clear()
        ddlhrsini.Items.Clear()
        ddlminini.Items.Clear()
        ddlminfin.Items.Clear()


        Dim index_hora As Integer = 1
        Dim index_min As Integer = 1
        Dim arrHrs As New ArrayList
        Dim arrMin As New ArrayList
        For index_hora = inicio To fin

            If index_hora < 10 Then
                arrHrs.Add("0" & index_hora)
            Else
                arrHrs.Add(index_hora)
            End If

        Next
        ' A separate ListItem is created for each list, so selecting an hour in one list does not
        ' mark the item as selected in the other.
        For Each hora In arrHrs
            Dim dtniniSoli As New ListItem
            dtniniSoli.Text = hora
            dtniniSoli.Value = hora
            ddlhrsini.Items.Add(dtniniSoli)

            Dim listaHrsFin As New ListItem
            listaHrsFin.Text = hora
            listaHrsFin.Value = hora
            ddlhrsfin.Items.Add(listaHrsFin)
        Next

        index_min = 0
        ' The loop adds 0, 5, …, 55 and stops once the counter reaches 60, giving twelve minute
        ' entries.
        Do
            If index_min < 10 Then
                arrMin.Add("0" & index_min)
            Else
                arrMin.Add(index_min)
            End If
            index_min = index_min + 5
        Loop Until index_min > 55

        index_hora = 1
        For Each hora In arrMin
            Dim dtniniSoli As New ListItem
            dtniniSoli.Text = hora
            dtniniSoli.Value = hora
            ddlminini.Items.Add(dtniniSoli)

            Dim listaHrsFin As New ListItem
            listaHrsFin.Text = hora
            listaHrsFin.Value = hora
            ddlminfin.Items.Add(listaHrsFin)
            index_hora = index_hora + 1
        Next

    End Sub

    ''' <summary>
    ''' Encodes the text as UTF-8 bytes and then as Base64, so "ñ" becomes "w7E=".
    ''' </summary>
    Public Function codeb64(ByVal strOriginal As String) As String
        Dim encoded = Encoding.UTF8.GetBytes(strOriginal)
        Return Convert.ToBase64String(encoded)
    End Function

    ''' <summary>
    ''' Reverses codeb64. Input that is not valid Base64 throws FormatException, and byte sequences
    ''' that are not valid UTF-8 decode to replacement characters.
    ''' </summary>
    Public Function decodeb64(ByVal strModified As String) As String
        Dim decoded = Convert.FromBase64String(strModified)
        Return Encoding.UTF8.GetString(decoded)

    End Function

End Class
