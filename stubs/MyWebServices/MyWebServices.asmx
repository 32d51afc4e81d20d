<%-- Stand-in for the MyWebServices server: see MyWebServices.vb. --%>
<%@ WebService Class="MyWebServices" %>
