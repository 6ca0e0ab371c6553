<%@ WebService Language="VB" Class="CodeBase.Service1, CodeBase" %>
