<%@ WebService Language="VB" Class="StandIn.wsPegawai" %>
