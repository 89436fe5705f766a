<html>
<head><meta charset="utf-8"><title>Biểu đồ giá vàng SJC</title></head>
<body><h1>Biểu đồ giá vàng SJC</h1></body>
</html>
