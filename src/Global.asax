<%-- Mono compiles this file into a class of its own that derives from the built ASP.global_asax; ClassName keeps the two names apart. --%>
<%@ Application Inherits="ASP.global_asax" ClassName="HelpDeskApplication" %>
