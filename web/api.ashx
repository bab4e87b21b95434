<%@ WebHandler Language="VB" Class="garnerex.Web.Api" %>
