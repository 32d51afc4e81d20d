<%@ WebService Class="MyWebServices" %>
