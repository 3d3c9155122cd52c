<%@ Application Inherits="vbCompositeTest.Global" %>
