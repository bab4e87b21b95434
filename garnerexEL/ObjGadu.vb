Imports System.Xml.Linq
Imports garnerex.VO

''' <summary>
''' Builds the XML that Registro sends to the CRM (CrmOT.RegCotizacion, CrmPol.RegPoliza): the
''' document's numbers, its customer, its vehicle and its premium, as PolizaDAO.Selecciona loaded
''' them.
''' </summary>
Public Class ObjGadu

    ''' <summary>
    ''' Both public functions build the same tree through Documento, passing only the root name.
    ''' Documento creates a Documento child with the document's data, adds Contratante and Asegurado
    ''' through Persona, and adds Vehiculo only when one is present. RegistroPoliza then appends the
    ''' policy and pre-policy numbers inside that same Documento child, so they follow PrimerPago.
    ''' Persona returns Nothing for a missing person, and Add ignores null content, so that element
    ''' is left out instead of being sent empty.
    ''' </summary>
    Public Function RegistroCotizacion(ByVal Obj As PolizaVO) As XElement
        Return Documento("Cotizacion", Obj)
    End Function

    Public Function RegistroPoliza(ByVal Obj As PolizaVO) As XElement
        Dim x As XElement = Documento("Poliza", Obj)
        ' Element("Documento") finds the child built by Documento, so both numbers go inside it
        ' rather than under the root.
        x.Element("Documento").Add(<NoPoliza><%= Obj.NoPoliza %></NoPoliza>, <NoPrePoliza><%= Obj.NoPrePoliza %></NoPrePoliza>)
        Return x
    End Function

    Private Function Documento(Raiz As String, Obj As PolizaVO) As XElement
        ' TipoPlan and FormaPago go as enum member names. Dates use yyyy-MM-dd, and a missing
        ' Prima sends PrimerPago as 0.
        Dim x As New XElement(Raiz,
            <Documento>
                <NoCotizacion><%= Obj.NoCotizacion %></NoCotizacion>
                <Code><%= Obj.Code %></Code>
                <App><%= Obj.App %></App>
                <User><%= Obj.User %></User>
                <AseguradoraID><%= Obj.AseguradoraID %></AseguradoraID>
                <Aseguradora><%= Obj.Aseguradora %></Aseguradora>
                <Status><%= Obj.Status %></Status>
                <TipoPlan><%= Obj.TipoPlan.ToString %></TipoPlan>
                <FormaPago><%= Obj.FormaPago.ToString %></FormaPago>
                <FechaInicio><%= Format(Obj.FechaInicio, "yyyy-MM-dd") %></FechaInicio>
                <FechaTermino><%= Format(Obj.FechaTermino, "yyyy-MM-dd") %></FechaTermino>
                <PrimerPago><%= If(Obj.Prima Is Nothing, 0D, Obj.Prima.PrimerPago) %></PrimerPago>
            </Documento>)
        x.Add(Persona("Contratante", Obj.Contratante), Persona("Asegurado", Obj.Asegurado))
        ' Without a vehicle the tree has no Vehiculo element at all.
        If Obj.Vehiculo IsNot Nothing Then
            x.Add(<Vehiculo>
                      <ID><%= Obj.Vehiculo.ID %></ID>
                      <ClaveAmis><%= Obj.Vehiculo.ClaveAmis %></ClaveAmis>
                      <Modelo><%= Obj.Vehiculo.Modelo %></Modelo>
                      <Descripcion><%= Obj.Vehiculo.Descripcion %></Descripcion>
                      <Serie><%= Obj.Vehiculo.Serie %></Serie>
                      <Motor><%= Obj.Vehiculo.Motor %></Motor>
                      <Placas><%= Obj.Vehiculo.Placas %></Placas>
                  </Vehiculo>)
        End If
        Return x
    End Function

    Private Function Persona(Nombre As String, P As PersonaClass) As XElement
        If P Is Nothing Then Return Nothing
        Dim x As New XElement(Nombre,
            <TpoPersona><%= P.TpoPersona %></TpoPersona>,
            <RazonSoc><%= P.RazonSoc %></RazonSoc>,
            <Nombres><%= P.Nombres %></Nombres>,
            <ApellidoPat><%= P.ApellidoPat %></ApellidoPat>,
            <ApellidoMat><%= P.ApellidoMat %></ApellidoMat>,
            <Correo><%= P.Correo %></Correo>,
            <Rfc><%= P.Rfc %></Rfc>)
        ' Without an address the three address elements are omitted, not written blank.
        If P.Direccion IsNot Nothing Then
            ' The phone joins Lada and Telefono with no separator, so "55" and "12345678" give
            ' "5512345678".
            x.Add(<CodigoPostal><%= P.Direccion.CodigoPostal %></CodigoPostal>,
                  <Estado><%= P.Direccion.Estado %></Estado>,
                  <Telefono><%= P.Direccion.Lada & P.Direccion.Telefono %></Telefono>)
        End If
        Return x
    End Function

End Class
