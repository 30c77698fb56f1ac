<%@ WebService Class="SmsGatewayStub.Send" %>
