<%@ WebService Language="VB" Class="WelvaBex.Service1" %>
<%-- Stand-in for the maker's web service: the class is WelvaBex.Service1 in Service1.vb. --%>
