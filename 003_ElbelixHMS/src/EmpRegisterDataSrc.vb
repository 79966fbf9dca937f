Partial Class EmpRegisterDataSrc
End Class
