<%@ WebService Language="VB" Class="UsageData.UsageDataService, UsageData" %>
