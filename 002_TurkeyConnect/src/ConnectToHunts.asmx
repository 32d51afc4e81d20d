<%@ WebService Class="TurkeyConnect.Service1" %>
