<%@ Page Inherits="vbDHTML._Default" AutoEventWireup="false" %>
