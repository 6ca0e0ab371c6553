<%@ WebService Language="VB" Class="Licensing.LicensingService, Licensing" %>
