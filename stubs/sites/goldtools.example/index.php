<html>
<head><meta charset="utf-8"><title>Gold tools: bài viết</title></head>
<body><h1>Gold tools: bài viết</h1></body>
</html>
