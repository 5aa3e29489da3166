<%@ WebService Language="VB" Class="StandIn.wsHRMS02" %>
