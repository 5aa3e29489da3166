<%@ WebService Language="VB" Class="StandIn.wsSalsummary" %>
