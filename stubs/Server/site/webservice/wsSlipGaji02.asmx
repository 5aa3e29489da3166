<%@ WebService Language="VB" Class="StandIn.wsSlipGaji02" %>
