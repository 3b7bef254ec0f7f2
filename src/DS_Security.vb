Option Strict Off
Option Explicit On 

Partial Class DS_Security
End Class
