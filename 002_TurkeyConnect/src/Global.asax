<%@ Application Inherits="TurkeyConnect.Global" %>
