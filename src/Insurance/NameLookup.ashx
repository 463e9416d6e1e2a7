<%@ WebHandler Class="Insurance_NameLookup" %>
