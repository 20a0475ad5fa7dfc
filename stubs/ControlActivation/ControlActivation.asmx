<%@ WebService Language="VB" Class="ControlActivationService.ControlActivation" %>
