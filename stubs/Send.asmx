<%-- The replacement SMS gateway service (stubs/): its class is SmsGatewayStub.Send in bin/. --%>
<%@ WebService Class="SmsGatewayStub.Send" %>
