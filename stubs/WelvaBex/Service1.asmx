<%@ WebService Language="VB" Class="WelvaBex.Service1" %>
