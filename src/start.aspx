<%@ Page AutoEventWireup="false" Inherits="Start" %>
