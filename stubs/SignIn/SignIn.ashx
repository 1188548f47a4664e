<%@ WebHandler Language="VB" Class="SignInStub" %>
